' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): the editor base class (EditValue) and the text, button, spin, date, check, picture, radio and progress editors.

Imports System.Globalization

''' <summary>The designers add an editor's bindings as an array.</summary>
Public Module ControlBindingsExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Sub AddRange(bindings As ControlBindingsCollection, items As Binding())
        For Each item In items
            bindings.Add(item)
        Next
    End Sub
End Module

Namespace DevExpress.XtraEditors

    ''' <summary>An editor: a Control hosting one WinForms control (Inner, made when the editor is first shown) in which
    ''' the user sees and changes EditValue. EditValue is the value; Text is the text it shows.</summary>
    Partial Public Class BaseEdit
        Inherits Control

        Private fProperties As Repository.RepositoryItem
        Private fEditValue As Object
        Private fInner As Control
        Private shownText As String = ""
        ' True while the editor itself puts EditValue into the inner control (its change events are not the user's).
        Friend Showing As Boolean

        Public Sub New()
            Size = New Size(100, 20)
            ' The editor writes its bindings itself (WriteBindings); Mono's Binding writing them again when the user leaves
            ' would keep the focus in an editor whose text its field can't take (a blank lookup's "" in a number field).
            AddHandler DataBindings.CollectionChanged, Sub(s, e)
                                                           If e.Action <> CollectionChangeAction.Add Then Return
                                                           Dim binding = CType(e.Element, Binding)
                                                           binding.DataSourceUpdateMode = DataSourceUpdateMode.Never
                                                           If TypeOf binding.DataSource Is BindingSource Then FollowAddNew(CType(binding.DataSource, BindingSource))
                                                       End Sub
        End Sub

        ' Mono's BindingSource.AddNew leaves the Position where it was (WinForms moves it to the new row, which the code
        ' then fills through the bindings, as the POS screen's next sale does): a BindingSource an editor is bound to
        ' moves to the row its AddNew adds.
        Private Shared ReadOnly followed As New Runtime.CompilerServices.ConditionalWeakTable(Of BindingSource, Object)

        Private Shared Sub FollowAddNew(source As BindingSource)
            Dim seen As Object = Nothing
            If followed.TryGetValue(source, seen) Then Return
            followed.Add(source, New Object)
            AddHandler source.AddingNew, Sub()
                                             Dim added As ListChangedEventHandler = Nothing
                                             added = Sub(s, e)
                                                         If e.ListChangedType <> ListChangedType.ItemAdded Then Return
                                                         RemoveHandler source.ListChanged, added
                                                         source.Position = e.NewIndex
                                                     End Sub
                                             AddHandler source.ListChanged, added
                                         End Sub
        End Sub

        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        ' The editor's settings; each editor narrows them to its own repository item type.
        Public ReadOnly Property Properties As Repository.RepositoryItem
            Get
                If fProperties Is Nothing Then fProperties = CreateRepositoryItem()
                Return fProperties
            End Get
        End Property

        Friend Sub SetProperties(item As Repository.RepositoryItem)
            fProperties = item
        End Sub

        ' The value the editor shows and data binding reads and writes; setting another value raises EditValueChanged.
        Public Overridable Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        Public Event EditValueChanged As EventHandler

        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(fEditValue)
            End Get
            Set(value As String)
                If value <> Text Then EditValue = ParseText(If(value, ""))
            End Set
        End Property

        ' The value a text stands for (what Text = text sets, and what the user's typing sets).
        Protected Overridable Function ParseText(text As String) As Object
            Return text
        End Function

        Friend Sub SetEditValue(value As Object, show As Boolean)
            If Object.Equals(fEditValue, value) Then Return
            fEditValue = value
            If show Then ShowValue()
            OnEditValueChanged(EventArgs.Empty)
            Properties.RaiseEditValueChanged(Me, EventArgs.Empty)
            Dim newText = Text
            If newText <> shownText Then
                shownText = newText
                OnTextChanged(EventArgs.Empty)
            End If
            WriteBindings()
        End Sub

        ' Puts a value in without raising events (a grid cell's value as its editor opens).
        Friend Sub LoadValue(value As Object)
            fEditValue = value
            shownText = Text
            ShowValue()
        End Sub

        Protected Overridable Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItem()
        End Function

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ' Mono's Binding writes a control's value to the data source only when the control is validated (and
        ' Form.Validate does nothing there); so the editor writes each bound property (EditValue, Text) itself when
        ' its value changes and differs from the current row's. A value the field can't take is left unwritten,
        ' as WinForms leaves it on validation.
        Private Sub WriteBindings()
            For Each binding As Binding In DataBindings
                Dim manager = binding.BindingManagerBase
                If manager Is Nothing OrElse manager.Count = 0 OrElse manager.Position < 0 Then Continue For
                Dim field = manager.GetItemProperties().Find(binding.BindingMemberInfo.BindingField, True)
                Dim mine = TypeDescriptor.GetProperties(Me)(binding.PropertyName)
                If field Is Nothing OrElse mine Is Nothing Then Continue For
                If SameValue(field.GetValue(manager.Current), mine.GetValue(Me)) Then Continue For
                Try
                    binding.WriteValue()
                    ' The editor keeps its value as the field now holds it (a key 1 in a text field is "1"): the binding
                    ' pushing that back is no change.
                    Dim stored = field.GetValue(manager.Current)
                    If binding.PropertyName = "EditValue" AndAlso SameValue(stored, fEditValue) Then fEditValue = stored
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
                End Try
            Next
        End Sub

        ''' <summary>Whether two values are the same for an editor: Nothing and DBNull alike, numbers by value, else by
        ''' equality or equal text (a key 5 and the text "5").</summary>
        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If IsNumber(a) AndAlso IsNumber(b) Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch ex As OverflowException
                    Return Convert.ToDouble(a) = Convert.ToDouble(b)
                End Try
            End If
            Return a.Equals(b) OrElse a.ToString() = b.ToString()
        End Function

        Friend Shared Function IsNumber(value As Object) As Boolean
            Dim code = Type.GetTypeCode(value.GetType())
            Return code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal
        End Function

        ' The control the user edits in.
        Friend ReadOnly Property Inner As Control
            Get
                CreateParts()
                Return fInner
            End Get
        End Property

        Private Sub CreateParts()
            If fInner IsNot Nothing Then Return
            fInner = CreateInner()
            fInner.Dock = DockStyle.Fill
            Properties.Appearance.ApplyTo(fInner)
            Controls.Add(fInner)
            AddSideControls()
            Forward(fInner)
            ShowValue()
        End Sub

        Protected Overridable Function CreateInner() As Control
            Dim box As New TextBox()
            AddHandler box.TextChanged, Sub() If Not Showing Then OnUserText(box.Text)
            Return box
        End Function

        ' Buttons and other parts beside the inner control (docked after it).
        Protected Overridable Sub AddSideControls()
        End Sub

        ' What the user's typing does: sets the value the text stands for.
        Protected Overridable Sub OnUserText(text As String)
            SetEditValue(ParseText(text), False)
        End Sub

        ''' <summary>Puts EditValue into the inner control.</summary>
        Friend Sub ShowValue()
            If fInner Is Nothing Then Return
            Showing = True
            Try
                UpdateInner()
            Finally
                Showing = False
            End Try
        End Sub

        Protected Overridable Sub UpdateInner()
            fInner.Text = Text
        End Sub

        ' The editor's keyboard and mouse events are the inner control's.
        Friend Sub Forward(part As Control)
            AddHandler part.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler part.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler part.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler part.Click, Sub(s, e) OnClick(e)
            AddHandler part.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler part.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler part.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler part.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler part.MouseLeave, Sub(s, e) OnMouseLeave(e)
            AddHandler part.MouseHover, Sub(s, e) OnMouseHover(e)
            AddHandler part.GotFocus, AddressOf PartGotFocus
        End Sub

        Protected Overrides Sub OnMouseHover(e As EventArgs)
            MyBase.OnMouseHover(e)
            Properties.RaiseMouseHover(Me, e)
        End Sub

        Private Sub PartGotFocus(sender As Object, e As EventArgs)
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not Inner.Focused Then Inner.Focus()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            CreateParts()
        End Sub

        ' Mono's DataRowView tells no binding of a value the code puts in a new row (as a form's Load does): the editor
        ' reads its bindings again when it shows.
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Return
            For Each binding As Binding In DataBindings
                binding.ReadValue()
            Next
        End Sub
    End Class

    Partial Public Class TextEdit
        Inherits BaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemTextEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box = CType(MyBase.CreateInner(), TextBox)
            If Properties.UseSystemPasswordChar Then box.UseSystemPasswordChar = True
            If Properties.PasswordChar <> Nothing Then box.PasswordChar = Properties.PasswordChar
            AddHandler box.KeyPress, AddressOf MaskKeyPress
            ' Leaving shows the value as the editor formats it.
            AddHandler box.Leave, Sub() ShowValue()
            Return box
        End Function

        ' A numeric mask makes a number of the text (of the type the value had, a Decimal at first).
        Protected Overrides Function ParseText(text As String) As Object
            If Properties.Mask.MaskType <> Mask.MaskType.Numeric Then Return text
            Return ParseNumber(text, EditValue)
        End Function

        Friend Shared Function ParseNumber(text As String, previous As Object) As Object
            Dim number As Decimal
            If Not Decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then Return Nothing
            If previous IsNot Nothing AndAlso IsNumber(previous) Then Return Convert.ChangeType(number, previous.GetType())
            Return number
        End Function

        ' The mask refuses what its type doesn't allow (and puts in the literals a RegEx mask requires).
        Private Sub MaskKeyPress(sender As Object, e As KeyPressEventArgs)
            Dim box = CType(sender, TextBox)
            If Char.IsControl(e.KeyChar) OrElse Properties.Mask.MaskType = Mask.MaskType.None OrElse box.ReadOnly Then Return
            e.Handled = True
            Dim accepted = Properties.Mask.Accept(box.Text, box.SelectionStart, box.SelectionLength, e.KeyChar)
            If accepted Is Nothing Then Return
            Dim caret = box.SelectionStart + accepted.Length - (box.Text.Length - box.SelectionLength)
            box.Text = accepted
            box.SelectionStart = caret
        End Sub
    End Class

    ''' <summary>A text editor with Properties.Buttons beside the text; a click raises ButtonClick with the button.</summary>
    Partial Public Class ButtonEdit
        Inherits TextEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As Controls.ButtonPressedEventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemButtonEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box = MyBase.CreateInner()
            CType(box, TextBox).ReadOnly = Properties.TextEditStyle <> XtraEditors.Controls.TextEditStyles.Standard
            Return box
        End Function

        Protected Overrides Sub AddSideControls()
            For Each button In Properties.Buttons
                If button.Visible AndAlso ShowsButton(button) Then Controls.Add(NewButton(button))
            Next
        End Sub

        ' Whether the editor shows the button itself (a combo box's own arrow replaces its Combo button).
        Protected Overridable Function ShowsButton(button As Controls.EditorButton) As Boolean
            Return True
        End Function

        Protected Function NewButton(button As Controls.EditorButton) As Button
            Dim part = GlyphButton(If(button.Caption = "" AndAlso button.Image Is Nothing, ButtonGlyph(button.Kind), button.Caption))
            part.Dock = If(button.IsLeft, DockStyle.Left, DockStyle.Right)
            part.Width = If(button.Width > 0, button.Width, 22)
            part.Enabled = button.Enabled
            part.Image = button.Image
            part.Tag = button
            AddHandler part.Click, Sub() PerformButtonClick(button)
            AddHandler part.MouseHover, Sub(s, e) OnMouseHover(e)
            Return part
        End Function

        ' A small button showing its text itself (a button's own text needs more room than an editor's height).
        Friend Shared Function GlyphButton(text As String) As Button
            Dim part As New Button With {.TabStop = False, .Text = text}
            AddHandler part.Paint, Sub(s, e) If part.Image Is Nothing Then TextRenderer.DrawText(e.Graphics, part.Text, part.Font, part.ClientRectangle, part.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Return part
        End Function

        Private Shared Function ButtonGlyph(kind As XtraEditors.Controls.ButtonPredefines) As String
            Select Case kind
                Case XtraEditors.Controls.ButtonPredefines.Ellipsis : Return "..."
                Case XtraEditors.Controls.ButtonPredefines.Combo, XtraEditors.Controls.ButtonPredefines.Down : Return "v"
                Case XtraEditors.Controls.ButtonPredefines.Plus : Return "+"
                Case XtraEditors.Controls.ButtonPredefines.Delete : Return "x"
                Case XtraEditors.Controls.ButtonPredefines.Redo : Return "@"
            End Select
            Return ""
        End Function

        ''' <summary>Raises ButtonClick (the editor's, then its Properties') for the button, then does the button's own work.</summary>
        Friend Sub PerformButtonClick(button As Controls.EditorButton)
            Dim e As New Controls.ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
            OnButtonPressed(button)
        End Sub

        Protected Overridable Sub OnButtonPressed(button As Controls.EditorButton)
        End Sub
    End Class

    ''' <summary>A button editor with a drop-down (its Combo or Down button, F4 or Alt+Down opens it).</summary>
    Partial Public Class PopupBaseEdit
        Inherits ButtonEdit

        Private popup As Form

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemPopupBase)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemPopupBase()
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box = MyBase.CreateInner()
            ' With the text editor hidden or disabled a click on the text opens the drop-down.
            AddHandler box.Click, Sub() If CType(box, TextBox).ReadOnly Then ShowPopup()
            Return box
        End Function

        Protected Overrides Sub OnButtonPressed(button As Controls.EditorButton)
            If button.Kind = XtraEditors.Controls.ButtonPredefines.Combo OrElse button.Kind = XtraEditors.Controls.ButtonPredefines.Down Then ShowPopup()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) Then ShowPopup() : e.Handled = True
        End Sub

        ' What the drop-down shows (Nothing: the editor has none).
        Protected Overridable Function CreatePopupContent() As Control
            Return Nothing
        End Function

        ''' <summary>Opens the drop-down: a borderless form under the editor that closes when it loses focus or on Escape.</summary>
        Friend Sub ShowPopup()
            ClosePopup()
            Dim content = CreatePopupContent()
            If content Is Nothing Then Return
            popup = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                .KeyPreview = True, .Padding = New Padding(1), .BackColor = SystemColors.ControlDark, .Tag = Me}
            popup.ClientSize = New Size(Math.Max(Width, content.Width) + 2, content.Height + 2)
            content.Dock = DockStyle.Fill
            popup.Controls.Add(content)
            Dim below = PointToScreen(New Point(0, Height))
            Dim screen = System.Windows.Forms.Screen.FromControl(Me).WorkingArea
            popup.Location = New Point(Math.Max(screen.Left, Math.Min(below.X, screen.Right - popup.Width)),
                                       If(below.Y + popup.Height > screen.Bottom, PointToScreen(Point.Empty).Y - popup.Height, below.Y))
            Dim shown = popup
            AddHandler shown.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then ClosePopup()
            AddHandler shown.Deactivate, Sub() If shown Is popup Then ClosePopup()
            shown.Show(FindForm())
        End Sub

        Friend Sub ClosePopup()
            Dim shown = popup
            popup = Nothing
            If shown Is Nothing Then Return
            ' The focus goes back to the editor when the drop-down had it (Escape, a pick), not when the user went elsewhere.
            Dim hadFocus = shown.ContainsFocus
            shown.Close() : shown.Dispose()
            If hadFocus Then Focus()
        End Sub
    End Class

    Partial Public Class MemoEdit
        Inherits TextEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemMemoEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box = CType(MyBase.CreateInner(), TextBox)
            box.Multiline = True
            box.AcceptsReturn = True
            box.ScrollBars = ScrollBars.Vertical
            Return box
        End Function
    End Class

    ''' <summary>A one-line text whose drop-down edits it in a larger box.</summary>
    Partial Public Class MemoExEdit
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemMemoExEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemMemoExEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemMemoExEdit()
        End Function

        Protected Overrides Function CreatePopupContent() As Control
            Dim memo As New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical, .Size = New Size(Width, 120), .Text = Text}
            AddHandler memo.TextChanged, Sub() EditValue = memo.Text
            Return memo
        End Function
    End Class

    ''' <summary>A number (Decimal) typed, or stepped by its spin buttons and the Up and Down keys, within MinValue and
    ''' MaxValue (both 0: no limit).</summary>
    Partial Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            SetEditValue(0D, False)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSpinEdit()
        End Function

        Protected Overrides Function ParseText(text As String) As Object
            Dim number = TextEdit.ParseNumber(text, Nothing)
            If number Is Nothing Then Return If(text.Trim() = "", Nothing, EditValue)
            Return Limit(CDec(number))
        End Function

        Private Function Limit(number As Decimal) As Decimal
            If Not Properties.IsFloatValue Then number = Math.Round(number)
            If Properties.MinValue <> 0 OrElse Properties.MaxValue <> 0 Then number = Math.Min(Math.Max(number, Properties.MinValue), Properties.MaxValue)
            Return number
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box = CType(MyBase.CreateInner(), TextBox)
            AddHandler box.KeyPress, AddressOf NumberKeyPress
            AddHandler box.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then Spin(If(e.KeyCode = Keys.Up, 1, -1)) : e.Handled = True
                                    End Sub
            Return box
        End Function

        ' Without a mask of its own a spin editor takes only numbers.
        Private Sub NumberKeyPress(sender As Object, e As KeyPressEventArgs)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Properties.Mask.MaskType <> Mask.MaskType.None Then Return
            Dim separator = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
            Dim box = CType(sender, TextBox)
            e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse (e.KeyChar = "-"c AndAlso box.SelectionStart = 0) OrElse
                             (Properties.IsFloatValue AndAlso e.KeyChar.ToString() = separator AndAlso Not box.Text.Contains(separator)))
        End Sub

        Protected Overrides Function ShowsButton(button As Controls.EditorButton) As Boolean
            Return button.Kind <> XtraEditors.Controls.ButtonPredefines.Combo AndAlso button.Kind <> XtraEditors.Controls.ButtonPredefines.Down
        End Function

        Protected Overrides Sub AddSideControls()
            MyBase.AddSideControls()
            Dim spinner As New Panel With {.Dock = DockStyle.Right, .Width = 18}
            Dim up = GlyphButton("+")
            Dim down = GlyphButton("-")
            up.Dock = DockStyle.Top
            down.Dock = DockStyle.Fill
            AddHandler spinner.Resize, Sub() up.Height = spinner.Height \ 2
            AddHandler up.Click, Sub() Spin(1)
            AddHandler down.Click, Sub() Spin(-1)
            spinner.Controls.Add(down)
            spinner.Controls.Add(up)
            Controls.Add(spinner)
        End Sub

        Private Sub Spin(direction As Integer)
            Dim number As Decimal
            If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull Then number = Convert.ToDecimal(EditValue)
            EditValue = Limit(number + direction)
        End Sub
    End Class

    ''' <summary>A date typed as text or picked on the calendar of its drop-down; DateTime is the date (Date.MinValue when empty).</summary>
    Partial Public Class DateEdit
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Dim value As Date
                If EditValue IsNot Nothing AndAlso Date.TryParse(EditValue.ToString(), value) Then Return value
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemDateEdit()
        End Function

        Protected Overrides Function ParseText(text As String) As Object
            Dim value As Date
            If text.Trim() = "" Then Return Nothing
            Return If(Date.TryParse(text, value), CObj(value), EditValue)
        End Function

        Protected Overrides Function CreatePopupContent() As Control
            Dim calendar As New MonthCalendar With {.MaxSelectionCount = 1}
            If DateTime <> Date.MinValue Then calendar.SetDate(DateTime)
            AddHandler calendar.DateSelected, Sub(s, e)
                                                  ClosePopup()
                                                  EditValue = e.Start.Date
                                              End Sub
            Return calendar
        End Function
    End Class

    ''' <summary>A search box: its text is its value; a clear button empties it.</summary>
    Partial Public Class SearchControl
        Inherits ButtonEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSearchControl
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSearchControl)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSearchControl()
        End Function

        Protected Overrides Sub OnButtonPressed(button As Controls.EditorButton)
            If TypeOf button Is Repository.ClearButton Then EditValue = Nothing
        End Sub
    End Class

    Partial Public Class CheckEdit
        Inherits BaseEdit

        Public Sub New()
            SetEditValue(False, False)
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull AndAlso CBool(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Event CheckedChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemCheckEdit()
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        Protected Overrides Function ParseText(text As String) As Object
            Dim value As Boolean
            Return Boolean.TryParse(text, value) AndAlso value
        End Function

        Protected Overrides Function CreateInner() As Control
            Dim box As New CheckBox With {.Text = Properties.Caption}
            AddHandler box.CheckedChanged, Sub() If Not Showing Then SetEditValue(box.Checked, False)
            Return box
        End Function

        Protected Overrides Sub UpdateInner()
            CType(Inner, CheckBox).Checked = Checked
        End Sub
    End Class

    ''' <summary>A picture: EditValue holds the Image (or its bytes when Properties.PictureStoreMode is ByteArray);
    ''' its menu (right click) loads a picture from a file or clears it.</summary>
    Partial Public Class PictureEdit
        Inherits BaseEdit

        Public Sub New()
            ContextMenuStrip = New ContextMenuStrip()
            ContextMenuStrip.Items.AddRange(MenuItems())
        End Sub

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                If TypeOf EditValue Is Byte() Then
                    Try
                        Return Image.FromStream(New IO.MemoryStream(CType(EditValue, Byte())))
                    Catch ex As ArgumentException
                        Return Nothing
                    End Try
                End If
                Return TryCast(EditValue, Image)
            End Get
            Set(value As Image)
                If value IsNot Nothing AndAlso Properties.PictureStoreMode = XtraEditors.Controls.PictureStoreMode.ByteArray Then
                    Using stream As New IO.MemoryStream()
                        value.Save(stream, Imaging.ImageFormat.Png)
                        EditValue = stream.ToArray()
                    End Using
                Else
                    EditValue = value
                End If
            End Set
        End Property

        ' The picture menu (the program shows it on a left click, found by this name).
        Friend ReadOnly Property Menu As Utils.Menu.DXPopupMenu
            Get
                Dim popup As New Utils.Menu.DXPopupMenu()
                popup.Items.AddRange(MenuItems())
                Return popup
            End Get
        End Property

        Private Function MenuItems() As ToolStripItem()
            Return {New ToolStripMenuItem("Load...", Nothing, AddressOf LoadPicture), New ToolStripMenuItem("Clear", Nothing, Sub() EditValue = Nothing)}
        End Function

        Private Sub LoadPicture(sender As Object, e As EventArgs)
            Using dialog As New OpenFileDialog With {.Filter = "Pictures|*.png;*.jpg;*.jpeg;*.bmp;*.gif|All files|*.*"}
                If dialog.ShowDialog(FindForm()) = DialogResult.OK Then Image = Image.FromFile(dialog.FileName)
            End Using
        End Sub

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemPictureEdit()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New PictureBox With {.SizeMode = If(Properties.SizeMode = XtraEditors.Controls.PictureSizeMode.Zoom OrElse Properties.SizeMode = XtraEditors.Controls.PictureSizeMode.Squeeze,
                                                      PictureBoxSizeMode.Zoom, PictureBoxSizeMode.CenterImage)}
        End Function

        Protected Overrides Sub UpdateInner()
            CType(Inner, PictureBox).Image = Image
        End Sub
    End Class

    ''' <summary>Radio buttons for Properties.Items; EditValue is the Value of the checked item.</summary>
    Partial Public Class RadioGroup
        Inherits BaseEdit

        Private lastIndex As Integer = -1, chosen As Integer = -1

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemRadioGroup)
            End Get
        End Property

        ' Items may share a value (Nothing): the item chosen stays selected while EditValue is its value.
        Public Property SelectedIndex As Integer
            Get
                If chosen >= 0 AndAlso chosen < Properties.Items.Count AndAlso SameValue(Properties.Items(chosen).Value, EditValue) Then Return chosen
                For i = 0 To Properties.Items.Count - 1
                    If SameValue(Properties.Items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                chosen = value
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
                If SelectedIndex <> lastIndex Then
                    lastIndex = SelectedIndex
                    ShowValue()
                    RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemRadioGroup()
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            If SelectedIndex <> lastIndex Then
                lastIndex = SelectedIndex
                RaiseEvent SelectedIndexChanged(Me, e)
            End If
        End Sub

        Protected Overrides Function CreateInner() As Control
            Dim panel As New FlowLayoutPanel With {.WrapContents = True}
            For Each item In Properties.Items
                Dim choice = Properties.Items.IndexOf(item)
                Dim radio As New RadioButton With {.Text = item.Description, .AutoSize = True}
                AddHandler radio.CheckedChanged, Sub() If radio.Checked AndAlso Not Showing Then SelectedIndex = choice
                Forward(radio)
                panel.Controls.Add(radio)
            Next
            Return panel
        End Function

        Protected Overrides Sub UpdateInner()
            Dim index = SelectedIndex
            For i = 0 To Inner.Controls.Count - 1
                CType(Inner.Controls(i), RadioButton).Checked = (i = index)
            Next
        End Sub
    End Class

    ''' <summary>A progress bar showing EditValue (0 to 100).</summary>
    Partial Public Class ProgressBarControl
        Inherits BaseEdit

        Public Property ShowProgressInTaskBar As Boolean

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemProgressBar)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemProgressBar()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New ProgressBar()
        End Function

        Protected Overrides Sub UpdateInner()
            Dim value = 0
            If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull Then value = Convert.ToInt32(EditValue)
            CType(Inner, ProgressBar).Value = Math.Min(Math.Max(value, 0), 100)
        End Sub
    End Class

    Partial Public Class MarqueeProgressBarControl
        Inherits ProgressBarControl

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemMarqueeProgressBar
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemMarqueeProgressBar)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemMarqueeProgressBar()
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New ProgressBar With {.Style = ProgressBarStyle.Marquee}
        End Function

        Protected Overrides Sub UpdateInner()
        End Sub
    End Class

    ' The editor of a track bar item (a bar's zoom slider): EditValue is the slider's position.
    Friend Class TrackBarEdit
        Inherits BaseEdit

        Protected Overrides Function CreateInner() As Control
            Dim zoom = TryCast(Properties, Repository.RepositoryItemZoomTrackBar)
            Dim bar As New TrackBar With {.TickStyle = TickStyle.None}
            If zoom IsNot Nothing AndAlso zoom.Maximum > zoom.Minimum Then bar.Minimum = zoom.Minimum : bar.Maximum = zoom.Maximum
            AddHandler bar.ValueChanged, Sub() If Not Showing Then SetEditValue(bar.Value, False)
            Return bar
        End Function

        Protected Overrides Sub UpdateInner()
            Dim bar = CType(Inner, TrackBar)
            If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DBNull Then bar.Value = Math.Min(Math.Max(Convert.ToInt32(EditValue), bar.Minimum), bar.Maximum)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ViewInfo

    Partial Public Class TextEditViewInfo
        Public Property ContextImage As Image
    End Class

End Namespace
