' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): repository items, the settings of an editor (its Properties), also used as grid cell and bar editors.

Imports System.Globalization
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Repository

    Partial Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property AllowFocused As Boolean = True
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As Controls.BorderStyles
        Public Property NullText As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Event EditValueChanged As EventHandler
        Public Event MouseHover As EventHandler

        ''' <summary>A new editor control for this item, for a grid cell (part 2) or a bar item (part 3): an editor of the
        ''' item's kind (TextEdit, LookUpEdit, CheckEdit, ...) whose Properties is this item itself, so it has the item's
        ''' mask, buttons, items and data source. Set and read its EditValue. When its value changes the editor raises its
        ''' own EditValueChanged first and then this item's EditValueChanged with the editor as sender (so a holder that
        ''' follows the editor's event has taken the value when the item's handlers run); a button editor raises the
        ''' item's ButtonClick likewise, and every editor the item's MouseHover.</summary>
        Public Function CreateEditor() As BaseEdit
            Dim editor = NewEditor()
            editor.SetProperties(Me)
            Return editor
        End Function

        Protected Friend Overridable Function NewEditor() As BaseEdit
            Return New BaseEdit()
        End Function

        ''' <summary>The text an editor of this item shows for the value (what a grid cell shows).</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return ""
            Return editValue.ToString()
        End Function

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseMouseHover(sender As Object, e As EventArgs)
            RaiseEvent MouseHover(sender, e)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit are empty here, so a change made between them takes effect at
        ''' once; a DevExpress repository item holds back its updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property NullValuePrompt As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property PasswordChar As Char
        Public Property UseSystemPasswordChar As Boolean
        Public Property ContextImage As Image
        Public ReadOnly Property Mask As New XtraEditors.Mask.MaskProperties

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New TextEdit()
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            ' UseMaskAsDisplayFormat is never read in this stub, so a numeric mask always formats
            ' the shown text; DevExpress uses the mask for display only when that property is
            ' True.
            Return Mask.Format(editValue)
        End Function
    End Class

    Partial Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New MemoEdit()
        End Function
    End Class

    Partial Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Property ButtonsStyle As Controls.BorderStyles
        Public Property TextEditStyle As Controls.TextEditStyles
        Public ReadOnly Property Buttons As New DXCollection(Of Controls.EditorButton)

        Public Event ButtonClick As Controls.ButtonPressedEventHandler

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New ButtonEdit()
        End Function

        Friend Sub RaiseButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Partial Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Partial Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit

        Public Property ShowClearButton As Boolean

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New SearchControl()
        End Function
    End Class

    Partial Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property AllowNullInput As DefaultBoolean
        Public Property EditValueChangedFiringMode As Controls.EditValueChangedFiringMode
        Public Property IsFloatValue As Boolean = True
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New SpinEdit()
        End Function
    End Class

    Partial Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New PopupBaseEdit()
        End Function
    End Class

    Partial Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property Items As New ComboBoxItemCollection

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New ComboBoxEdit()
        End Function

        ' The value an item stands for (an image combo item's Value, else the item itself) and the text it shows.
        Friend Overridable Function ItemValue(item As Object) As Object
            Return item
        End Function

        Friend Overridable Function ItemText(item As Object) As String
            Return Convert.ToString(item)
        End Function

        Friend Function IndexOfValue(value As Object) As Integer
            For i = 0 To Items.Count - 1
                If BaseEdit.SameValue(ItemValue(Items(i)), value) Then Return i
            Next
            Return -1
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim index = IndexOfValue(editValue)
            Return If(index >= 0, ItemText(Items(index)), MyBase.GetDisplayText(editValue))
        End Function
    End Class

    ''' <summary>A combo box's items; Changed tells its editors to list them again.</summary>
    Partial Public Class ComboBoxItemCollection
        Inherits DXCollection(Of Object)

        Friend Event Changed As EventHandler

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Partial Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Public Property SmallImages As Object

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New ImageComboBoxEdit()
        End Function

        Friend Overrides Function ItemValue(item As Object) As Object
            Dim imageItem = TryCast(item, Controls.ImageComboBoxItem)
            Return If(imageItem Is Nothing, item, imageItem.Value)
        End Function

        Friend Overrides Function ItemText(item As Object) As String
            Dim imageItem = TryCast(item, Controls.ImageComboBoxItem)
            Return If(imageItem Is Nothing, Convert.ToString(item), imageItem.Description)
        End Function
    End Class

    Partial Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New DateEdit()
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            If TypeOf editValue Is Date Then Return CDate(editValue).ToString("d")
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Partial Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase
    End Class

    Partial Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New MemoExEdit()
        End Function
    End Class

    ''' <summary>A lookup's settings: the rows of DataSource, each shown by its DisplayMember and standing for its ValueMember.</summary>
    Partial Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property ShowFooter As Boolean = True
        Public Property ShowPopupShadow As Boolean = True

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New LookUpEditBase()
        End Function

        ' The rows of DataSource (a BindingSource's rows as it filters and sorts them, not the BindingSource itself:
        ' what the lookup shows or focuses doesn't move the form's current row).
        Friend Function Rows() As IList
            If TypeOf DataSource Is BindingSource Then Return CType(DataSource, BindingSource).List
            If TypeOf DataSource Is IListSource Then Return CType(DataSource, IListSource).GetList()
            Return If(TryCast(DataSource, IList), New ArrayList())
        End Function

        Friend Shared Function FieldValue(row As Object, field As String) As Object
            Dim prop = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(prop Is Nothing, Nothing, prop.GetValue(row))
        End Function

        Friend Overridable Function GetFieldText(row As Object, field As String) As String
            Return Convert.ToString(FieldValue(row, field))
        End Function

        Friend Function ValueOf(row As Object) As Object
            Return If(ValueMember = "", row, FieldValue(row, ValueMember))
        End Function

        Friend Function DisplayOf(row As Object) As String
            Return Convert.ToString(If(DisplayMember = "", ValueOf(row), FieldValue(row, DisplayMember)))
        End Function

        Friend Function FindRow(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            For Each row In Rows()
                If BaseEdit.SameValue(ValueOf(row), value) Then Return row
            Next
            Return Nothing
        End Function

        ' The fields the popup list shows: (field name, caption).
        Friend Overridable Function PopupFields() As List(Of KeyValuePair(Of String, String))
            Dim fields As New List(Of KeyValuePair(Of String, String))
            Dim props = ListBindingHelper.GetListItemProperties(Rows())
            For Each prop As PropertyDescriptor In props
                If prop.PropertyType IsNot GetType(Byte()) AndAlso Not GetType(IList).IsAssignableFrom(prop.PropertyType) Then
                    fields.Add(New KeyValuePair(Of String, String)(prop.Name, prop.DisplayName))
                End If
            Next
            Return fields
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim row = FindRow(editValue)
            Return If(row Is Nothing, MyBase.GetDisplayText(editValue), DisplayOf(row))
        End Function
    End Class

    Partial Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New DXCollection(Of Controls.LookUpColumnInfo)

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New LookUpEdit()
        End Function

        ''' <summary>The row of DataSource (a DataRowView for a binding source of a table) whose ValueMember equals keyValue.</summary>
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Return FindRow(keyValue)
        End Function

        Friend Overrides Function PopupFields() As List(Of KeyValuePair(Of String, String))
            If Columns.Count = 0 Then Return MyBase.PopupFields()
            Return Columns.Where(Function(c) c.Visible).Select(Function(c) New KeyValuePair(Of String, String)(c.FieldName, If(c.Caption, c.FieldName))).ToList()
        End Function
    End Class

    Partial Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property ImmediatePopup As Boolean
        Public Property KeyMember As String
        Public Property UseReadOnlyAppearance As Boolean
        Public Property View As XtraGrid.Views.Grid.GridView
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New GridLookUpEdit()
        End Function

        ' The view's columns: those it groups by (its group rows show them), then its visible ones.
        Friend Overrides Function PopupFields() As List(Of KeyValuePair(Of String, String))
            If View Is Nothing OrElse View.VisibleColumns.Count = 0 Then Return MyBase.PopupFields()
            Return View.GroupedColumns().Concat(View.VisibleColumns).Select(Function(c) New KeyValuePair(Of String, String)(c.FieldName, c.GetCaption())).ToList()
        End Function

        ' A field shows as the view's column shows it (its ColumnEdit's display text, its DisplayFormat).
        Friend Overrides Function GetFieldText(row As Object, field As String) As String
            Dim column = If(View Is Nothing, Nothing, View.Columns(field))
            Return If(column Is Nothing, MyBase.GetFieldText(row, field), View.FormatCell(column, FieldValue(row, field)))
        End Function

        ' The popup view follows the value: its grid shows DataSource and its focused row is the row of the value,
        ' which the program reads through View.GetFocusedRowCellValue when the value changes.
        Friend Sub FocusViewRow(value As Object)
            If View Is Nothing OrElse DataSource Is Nothing Then Return
            If View.GridControl Is Nothing Then
                View.GridControl = New XtraGrid.GridControl()
                View.GridControl.MainView = View
            End If
            Dim list = Rows()
            If View.GridControl.DataSource IsNot list Then View.GridControl.DataSource = list
            For handle = 0 To View.DataRowCount - 1
                If BaseEdit.SameValue(View.GetRowCellValue(handle, ValueMember), value) Then View.FocusedRowHandle = handle : Return
            Next
        End Sub

        Friend Sub RaiseViewRowClick()
            ' The click arguments are fixed here (left button, one click, at 0,0) and always name
            ' the focused row, whereas a real RowClick reports where the mouse hit.
            If View IsNot Nothing Then View.RaiseRowClick(View.FocusedRowHandle, Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        End Sub
    End Class

    Partial Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit

        Public Property AllowMouseWheel As Boolean
        Public Property PopupFormSize As Size
        Public Property ShowClearButton As Boolean

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New SearchLookUpEdit()
        End Function
    End Class

    Partial Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property AutoWidth As Boolean
        Public Property Caption As String = "Check"
        Public Property GlyphAlignment As HorzAlignment

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New CheckEdit()
        End Function
    End Class

    Partial Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Property Padding As Padding
        Public Property PictureAlignment As ContentAlignment
        Public Property PictureStoreMode As Controls.PictureStoreMode
        Public Property ShowCameraMenuItem As Controls.CameraMenuItemVisibility
        Public Property ShowMenu As Boolean = True
        Public Property SizeMode As Controls.PictureSizeMode
        Public Property ZoomAccelerationFactor As Double

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New PictureEdit()
        End Function

        Public Overrides Function GetDisplayText(editValue As Object) As String
            Return ""
        End Function
    End Class

    Partial Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property AllowAnimationOnValueChanged As DefaultBoolean
        Public Property FlowAnimationEnabled As Boolean
        Public Property ShowTitle As Boolean

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New ProgressBarControl()
        End Function
    End Class

    Partial Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemProgressBar

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New MarqueeProgressBarControl()
        End Function
    End Class

    Partial Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public Property ItemsLayout As RadioGroupItemsLayout
        Public ReadOnly Property Items As New DXCollection(Of Controls.RadioGroupItem)

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New RadioGroup()
        End Function
    End Class

    Partial Public Class RepositoryItemRatingControl
        Inherits RepositoryItem
    End Class

    Partial Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItem

        Public Property ShowCaretInReadOnly As Boolean
    End Class

    Partial Public Class RepositoryItemTrackBar
        Inherits RepositoryItem

        Protected Friend Overrides Function NewEditor() As BaseEdit
            Return New TrackBarEdit()
        End Function
    End Class

    Partial Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar

        Public Property Maximum As Integer
        Public Property Middle As Integer
        Public Property Minimum As Integer
        Public Property ScrollThumbStyle As ScrollThumbStyle
    End Class

    Partial Public Class ClearButton
        Inherits Controls.EditorButton

        Public Sub New()
            MyBase.New(Controls.ButtonPredefines.Delete)
        End Sub
    End Class

    Partial Public Class SearchButton
        Inherits Controls.EditorButton

        Public Sub New()
            MyBase.New(Controls.ButtonPredefines.Glyph)
        End Sub

        Public Sub New(width As Integer, imageLocation As ImageLocation, image As Image, enabled As Boolean, visible As Boolean)
            MyBase.New(Controls.ButtonPredefines.Glyph)
            Me.Width = width
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.Enabled = enabled
            Me.Visible = visible
        End Sub
    End Class

    Public Enum ScrollThumbStyle
        ArrowDownRight
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>What the user may type: Numeric (EditMask a .NET numeric format such as F or N0) or RegEx (the text must
    ''' match EditMask; only text that can still become a match is taken).</summary>
    Partial Public Class MaskProperties
        Private fEditMask As String = ""
        Private regex As RegexMask

        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean

        Public Property EditMask As String
            Get
                Return fEditMask
            End Get
            Set(value As String)
                fEditMask = value
                regex = Nothing
            End Set
        End Property

        ' The number of decimals a numeric mask allows.
        Friend Function Decimals() As Integer
            Dim digits = fEditMask.Substring(Math.Min(1, fEditMask.Length))
            If digits = "" Then Return If(fEditMask = "" OrElse "FfNn".IndexOf(fEditMask(0)) >= 0, NumberFormatInfo.CurrentInfo.NumberDecimalDigits, 0)
            Dim count As Integer
            Return If(Integer.TryParse(digits, count), count, 0)
        End Function

        ' The text a value shows under a numeric mask (the value's own text otherwise).
        Friend Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim number As Decimal
            If MaskType = MaskType.Numeric AndAlso Decimal.TryParse(value.ToString(), number) Then
                Try
                    Return number.ToString(If(fEditMask = "", "N", fEditMask))
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString()
        End Function

        ' The text after typing ch over the selection, or Nothing when the mask refuses it.
        Friend Function Accept(text As String, selStart As Integer, selLength As Integer, ch As Char) As String
            Dim candidate = text.Remove(selStart, selLength).Insert(selStart, ch)
            Select Case MaskType
                Case MaskType.Numeric
                    Dim separator = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
                    If Char.IsDigit(ch) Then Return candidate
                    If ch = "-"c AndAlso selStart = 0 AndAlso Not text.Contains("-") Then Return candidate
                    If ch.ToString() = separator AndAlso Decimals() > 0 AndAlso Not text.Remove(selStart, selLength).Contains(separator) Then Return candidate
                    Return Nothing
                Case MaskType.RegEx
                    If regex Is Nothing Then regex = New RegexMask(fEditMask)
                    Dim prefix = text.Remove(selStart, selLength).Substring(0, selStart)
                    Dim literal = regex.ForcedLiteral(prefix)
                    If regex.CanMatch(candidate) Then Return candidate
                    If literal IsNot Nothing AndAlso regex.CanMatch(prefix & literal & ch) Then Return text.Remove(selStart, selLength).Insert(selStart, literal & ch)
                    Return Nothing
            End Select
            Return candidate
        End Function
    End Class

    ''' <summary>A regular expression as a state machine, so that a text can be checked as the beginning of a match
    ''' (literals, escapes \d \w \s, classes [..], groups with |, quantifiers * + ? {n} {n,} {n,m}).</summary>
    Friend Class RegexMask
        Private ReadOnly pattern As String
        Private pos As Integer
        ' State i: a test for one character leading to Next(i), or (test Nothing) empty moves to Jumps(i).
        Private ReadOnly tests As New List(Of Func(Of Char, Boolean))
        Private ReadOnly literals As New List(Of String)
        Private ReadOnly nexts As New List(Of Integer)
        Private ReadOnly jumps As New List(Of List(Of Integer))
        Private ReadOnly start As Integer
        Private ReadOnly final As Integer

        Public Sub New(pattern As String)
            Me.pattern = pattern
            Dim fragment = ParseAlternation()
            start = fragment.Item1
            final = NewState()
            Connect(fragment.Item2, final)
        End Sub

        ' True when some text beginning with this one matches the whole pattern.
        Public Function CanMatch(text As String) As Boolean
            Return Run(text).Count > 0
        End Function

        ' The one literal character every match must have next after this text, if there is one.
        Public Function ForcedLiteral(text As String) As String
            Dim found As String = Nothing
            For Each state In Run(text)
                If state = final Then Return Nothing
                If tests(state) Is Nothing Then Continue For
                If literals(state) Is Nothing OrElse (found IsNot Nothing AndAlso found <> literals(state)) Then Return Nothing
                found = literals(state)
            Next
            Return found
        End Function

        Private Function Run(text As String) As HashSet(Of Integer)
            Dim states = Closure(New HashSet(Of Integer) From {start})
            For Each ch In text
                Dim moved As New HashSet(Of Integer)
                For Each state In states
                    If tests(state) IsNot Nothing AndAlso tests(state)(ch) Then moved.Add(nexts(state))
                Next
                states = Closure(moved)
            Next
            Return states
        End Function

        Private Function Closure(states As HashSet(Of Integer)) As HashSet(Of Integer)
            Dim todo As New Stack(Of Integer)(states)
            While todo.Count > 0
                For Each target In jumps(todo.Pop())
                    If states.Add(target) Then todo.Push(target)
                Next
            End While
            Return states
        End Function

        Private Function NewState() As Integer
            tests.Add(Nothing) : literals.Add(Nothing) : nexts.Add(-1) : jumps.Add(New List(Of Integer))
            Return tests.Count - 1
        End Function

        ' Joins the open ends of a fragment to a state.
        Private Sub Connect(ends As List(Of Integer), target As Integer)
            For Each state In ends
                If tests(state) IsNot Nothing Then nexts(state) = target Else jumps(state).Add(target)
            Next
        End Sub

        ' A fragment: its first state and the states whose way out is still open.
        Private Function ParseAlternation() As Tuple(Of Integer, List(Of Integer))
            Dim branches As New List(Of Tuple(Of Integer, List(Of Integer))) From {ParseSequence()}
            While pos < pattern.Length AndAlso pattern(pos) = "|"c
                pos += 1
                branches.Add(ParseSequence())
            End While
            If branches.Count = 1 Then Return branches(0)
            Dim split = NewState()
            Dim ends As New List(Of Integer)
            For Each branch In branches
                jumps(split).Add(branch.Item1)
                ends.AddRange(branch.Item2)
            Next
            Return Tuple.Create(split, ends)
        End Function

        Private Function ParseSequence() As Tuple(Of Integer, List(Of Integer))
            Dim first = NewState()
            Dim ends As New List(Of Integer) From {first}
            While pos < pattern.Length AndAlso pattern(pos) <> "|"c AndAlso pattern(pos) <> ")"c
                Dim atomStart = pos
                Dim atom = ParseAtom()
                Dim low = 1, high = 1
                If pos < pattern.Length Then
                    Select Case pattern(pos)
                        Case "*"c : low = 0 : high = -1 : pos += 1
                        Case "+"c : high = -1 : pos += 1
                        Case "?"c : low = 0 : pos += 1
                        Case "{"c
                            Dim close = pattern.IndexOf("}"c, pos)
                            Dim bounds = pattern.Substring(pos + 1, close - pos - 1).Split(","c)
                            low = Integer.Parse(bounds(0))
                            high = If(bounds.Length = 1, low, If(bounds(1) = "", -1, Integer.Parse(bounds(1))))
                            pos = close + 1
                    End Select
                End If
                Dim quantifierEnd = pos
                Dim copies = If(high = -1, Math.Max(low, 1), high)
                ' Each repetition is a new copy of the atom, built by parsing it again; copies past low may be skipped,
                ' and the last copy of an unbounded one may repeat.
                For count = 1 To copies
                    If count > 1 Then pos = atomStart : atom = ParseAtom()
                    Dim skip = -1
                    If count > low Then
                        skip = NewState()
                        Connect(ends, skip)
                        jumps(skip).Add(atom.Item1)
                    Else
                        Connect(ends, atom.Item1)
                    End If
                    ends = New List(Of Integer)(atom.Item2)
                    If high = -1 AndAlso count = copies Then
                        Dim again = NewState()
                        Connect(ends, again)
                        jumps(again).Add(atom.Item1)
                        ends = New List(Of Integer) From {again}
                    End If
                    If skip >= 0 Then ends.Add(skip)
                Next
                pos = quantifierEnd
            End While
            Return Tuple.Create(first, ends)
        End Function

        Private Function ParseAtom() As Tuple(Of Integer, List(Of Integer))
            Dim ch = pattern(pos)
            pos += 1
            If ch = "("c Then
                If pos + 1 < pattern.Length AndAlso pattern(pos) = "?"c AndAlso pattern(pos + 1) = ":"c Then pos += 2
                Dim group = ParseAlternation()
                pos += 1
                Return group
            End If
            Dim state = NewState()
            If ch = "["c Then
                tests(state) = ParseClass()
            ElseIf ch = "\"c Then
                Dim escaped = pattern(pos)
                pos += 1
                tests(state) = EscapeTest(escaped)
                If tests(state) Is Nothing Then tests(state) = Function(c) c = escaped : literals(state) = escaped
            ElseIf ch = "."c Then
                tests(state) = Function(c) c <> vbLf
            Else
                tests(state) = Function(c) c = ch
                literals(state) = ch
            End If
            Return Tuple.Create(state, New List(Of Integer) From {state})
        End Function

        ''' <summary>
        ''' Any escape other than \d, \w and \s returns Nothing here, so the caller makes it match
        ''' its own letter; for example \D accepts only the letter D. In regular expression syntax
        ''' and in DevExpress RegEx masks, \D means any non-digit.
        ''' </summary>
        Private Shared Function EscapeTest(ch As Char) As Func(Of Char, Boolean)
            Select Case ch
                Case "d"c : Return Function(c) Char.IsDigit(c)
                Case "w"c : Return Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c
                Case "s"c : Return Function(c) Char.IsWhiteSpace(c)
            End Select
            Return Nothing
        End Function

        Private Function ParseClass() As Func(Of Char, Boolean)
            Dim negate = pattern(pos) = "^"c
            If negate Then pos += 1
            Dim parts As New List(Of Func(Of Char, Boolean))
            Do
                Dim ch = pattern(pos)
                pos += 1
                If ch = "\"c Then
                    Dim escaped = pattern(pos)
                    pos += 1
                    parts.Add(If(EscapeTest(escaped), Function(c) c = escaped))
                ElseIf pos + 1 < pattern.Length AndAlso pattern(pos) = "-"c AndAlso pattern(pos + 1) <> "]"c Then
                    Dim last = pattern(pos + 1)
                    pos += 2
                    parts.Add(Function(c) c >= ch AndAlso c <= last)
                Else
                    parts.Add(Function(c) c = ch)
                End If
            Loop While pattern(pos) <> "]"c
            pos += 1
            Return Function(c) parts.Any(Function(p) p(c)) <> negate
        End Function
    End Class

    ''' <summary>
    ''' This stub has only three mask kinds, while the DevExpress enum also has others, such as
    ''' DateTime, Simple and Regular.
    ''' </summary>
    Public Enum MaskType
        None
        Numeric
        RegEx
    End Enum

End Namespace
