' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (layout): layout controls, groups and items that place their control with its caption.

Imports DevExpress.Utils

Namespace DevExpress.XtraLayout

    ''' <summary>When first shown, places the items of Root: each item's control at the item's designer position (inside
    ''' the item, after its caption), a bordered group as a GroupBox, a tabbed group as a TabControl. An item's Visibility
    ''' and Enabled, set before or after, hide or disable its control and caption; a hidden item gives its room up to
    ''' the items below it.</summary>
    Partial Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private built As Boolean

        Public Property Root As LayoutControlGroup

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If built OrElse Root Is Nothing Then Return
            built = True
            AutoScroll = True
            SuspendLayout()
            Root.Place(Me, Me, Point.Empty)
            ApplyStates()
            ResumeLayout()
        End Sub

        Friend Sub ApplyStates()
            If Not built Then Return
            Root.ApplyState(True)
            Root.MoveUp(0)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private fText As String = ""
        Private fVisibility As Utils.LayoutVisibility
        Private raised As Integer
        ' The layout control that placed the item (Nothing until then).
        Friend Layout As LayoutControl

        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True

        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = value
                ShowText()
            End Set
        End Property

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return fVisibility
            End Get
            Set(value As Utils.LayoutVisibility)
                fVisibility = value
                If Layout IsNot Nothing Then Layout.ApplyStates()
            End Set
        End Property

        Friend ReadOnly Property Bounds(origin As Point) As Rectangle
            Get
                Return New Rectangle(origin.X + Location.X, origin.Y + Location.Y, Size.Width, Size.Height)
            End Get
        End Property

        ' Puts the item's parts in the container; origin is where the item's parent group's items begin.
        Friend Overridable Sub Place(layout As LayoutControl, container As Control, origin As Point)
            Me.Layout = layout
        End Sub

        ' Shows or hides the item's parts: shown when its parent is and its Visibility is Always.
        Friend Overridable Sub ApplyState(parentShown As Boolean)
        End Sub

        ' The room at the item's foot that it gives up: all of it when hidden.
        Friend Overridable Function Freed() As Integer
            Return If(Visibility = Utils.LayoutVisibility.Always, 0, Size.Height)
        End Function

        ' Puts the item's parts dy higher than where Place put them (moving them by the change: a scrolled layout's
        ' controls are where it shows them).
        Friend Overridable Sub MoveUp(dy As Integer)
            For Each part In Parts().Where(Function(c) c IsNot Nothing)
                part.Top -= dy - raised
            Next
            raised = dy
        End Sub

        ' The controls Place put in the container for the item.
        Protected Overridable Function Parts() As Control()
            Return {}
        End Function

        Protected Overridable Sub ShowText()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class LayoutGroup
        Inherits BaseLayoutItem
    End Class

    Partial Public Class LayoutControlGroup
        Inherits LayoutGroup

        Private fExpanded As Boolean = True
        Private box As GroupBox

        Public Property AllowDrawBackground As Boolean
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property ExpandButtonVisible As Boolean
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property Items As New DXCollection(Of BaseLayoutItem)
        Public ReadOnly Property OptionsItemText As New OptionsItemText

        ' A collapsed group hides its items.
        Public Property Expanded As Boolean
            Get
                Return fExpanded
            End Get
            Set(value As Boolean)
                fExpanded = value
                If Layout IsNot Nothing Then Layout.ApplyStates()
            End Set
        End Property

        Friend Overrides Sub Place(layout As LayoutControl, container As Control, origin As Point)
            MyBase.Place(layout, container, origin)
            Dim area = Bounds(origin)
            Dim content = ContentSize()
            Dim inset = Math.Max(0, (Size.Width - content.Width) \ 2)
            If GroupBordersVisible AndAlso Me IsNot layout.Root Then
                box = New GroupBox With {.Bounds = area, .Text = If(TextVisible, Text, "")}
                container.Controls.Add(box)
                PlaceItems(layout, box, New Point(inset, Math.Max(0, Size.Height - content.Height - inset)))
            Else
                PlaceItems(layout, container, New Point(area.X + inset, area.Y + Math.Max(0, (Size.Height - content.Height) \ 2)))
            End If
        End Sub

        Friend Sub PlaceItems(layout As LayoutControl, container As Control, origin As Point)
            Me.Layout = layout
            For Each item In Items
                item.Place(layout, container, origin)
            Next
        End Sub

        ' The size of the items together.
        Private Function ContentSize() As Size
            If Items.Count = 0 Then Return Size
            Return New Size(Items.Max(Function(i) i.Location.X + i.Size.Width) - Items.Min(Function(i) i.Location.X),
                            Items.Max(Function(i) i.Location.Y + i.Size.Height) - Items.Min(Function(i) i.Location.Y))
        End Function

        Friend Overrides Sub ApplyState(parentShown As Boolean)
            Dim shown = parentShown AndAlso Visibility = Utils.LayoutVisibility.Always
            If box IsNot Nothing Then box.Visible = shown
            For Each item In Items
                item.ApplyState(shown AndAlso Expanded)
            Next
        End Sub

        ' The bands (top, bottom) of the items' height that no shown item takes up: where hidden items were, and the room
        ' shown groups gave up at their foot.
        Private Function FreeBands() As List(Of Integer())
            Dim bands As New List(Of Integer())
            If Items.Count = 0 Then Return bands
            Dim y = Items.Min(Function(i) i.Location.Y)
            For Each item In Items.Where(Function(i) i.Visibility = Utils.LayoutVisibility.Always).OrderBy(Function(i) i.Location.Y)
                If item.Location.Y > y Then bands.Add({y, item.Location.Y})
                y = Math.Max(y, item.Location.Y + item.Size.Height - item.Freed())
            Next
            Dim bottom = Items.Max(Function(i) i.Location.Y + i.Size.Height)
            If bottom > y Then bands.Add({y, bottom})
            Return bands
        End Function

        Friend Overrides Function Freed() As Integer
            If Visibility <> Utils.LayoutVisibility.Always Then Return Size.Height
            Return FreeBands().Sum(Function(b) b(1) - b(0))
        End Function

        ' Each item moves up by the free bands above it (and, outside a box, with the group).
        Friend Overrides Sub MoveUp(dy As Integer)
            MyBase.MoveUp(dy)
            If box IsNot Nothing Then
                box.Height = Size.Height - Freed()
                dy = 0
            End If
            Dim bands = FreeBands()
            For Each item In Items
                item.MoveUp(dy + bands.Where(Function(b) b(1) <= item.Location.Y).Sum(Function(b) b(1) - b(0)))
            Next
        End Sub

        Protected Overrides Function Parts() As Control()
            Return {box}
        End Function

        Protected Overrides Sub ShowText()
            If box IsNot Nothing Then box.Text = If(TextVisible, Text, "")
        End Sub
    End Class

    ''' <summary>A control with its caption (Text, TextSize wide) before it.</summary>
    Partial Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private fEnabled As Boolean = True
        Private caption As Label
        Private lastShown As Boolean = True

        Public Property AllowHtmlStringInCaption As Boolean
        Public Property CustomizationFormText As String
        Public Property Image As Image
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property Padding As Utils.Padding
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Spacing As Utils.Padding
        Public Property StartNewLine As Boolean
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer
        Public Property Control As Control
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value
                If Control IsNot Nothing Then Control.Enabled = value
                If caption IsNot Nothing Then caption.Enabled = value
            End Set
        End Property

        Friend Overrides Sub Place(layout As LayoutControl, container As Control, origin As Point)
            MyBase.Place(layout, container, origin)
            If Control Is Nothing Then Return
            Dim area = Rectangle.Inflate(Bounds(origin), -2, -2)
            If TextVisible AndAlso Text <> "" Then
                Dim width = If(TextSize.Width > 0, TextSize.Width, TextRenderer.MeasureText(Text, container.Font).Width)
                caption = New Label With {.Text = Text, .AutoEllipsis = True, .TextAlign = ContentAlignment.MiddleLeft, .Enabled = Enabled,
                                          .Bounds = New Rectangle(area.X, area.Y, width, Math.Min(area.Height, 20))}
                AppearanceItemCaption.ApplyTo(caption)
                container.Controls.Add(caption)
                Dim gap = width + If(TextToControlDistance > 0, TextToControlDistance, 5)
                area = New Rectangle(area.X + gap, area.Y, Math.Max(area.Width - gap, 0), area.Height)
            End If
            If Control.IsHandleCreated Then MakeHandle(container)
            container.Controls.Add(Control)
            Control.Bounds = area
            If Not Enabled Then Control.Enabled = False
        End Sub

        Protected Overrides Function Parts() As Control()
            Return {Control, caption}
        End Function

        ' Under Mono a control that has its window joins the container's only when the container has one (else it keeps a
        ' window of its own, off the form, when shown): a hidden group or a tab page not yet shown gets its own, parents first.
        Private Shared Sub MakeHandle(container As Control)
            If container Is Nothing OrElse container.IsHandleCreated Then Return
            MakeHandle(container.Parent)
            Dim handle = container.Handle
        End Sub

        Friend Overrides Sub ApplyState(parentShown As Boolean)
            Dim shown = parentShown AndAlso Visibility = Utils.LayoutVisibility.Always
            If shown = lastShown Then Return
            lastShown = shown
            If Control IsNot Nothing Then Control.Visible = shown
            If caption IsNot Nothing Then caption.Visible = shown
        End Sub

        Protected Overrides Sub ShowText()
            If caption IsNot Nothing Then caption.Text = Text
        End Sub
    End Class

    Partial Public Class EmptySpaceItem
        Inherits BaseLayoutItem

        Public Property AllowHotTrack As Boolean
    End Class

    ''' <summary>Groups as the pages of a TabControl.</summary>
    Partial Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Private tabs As TabControl
        Private fSelectedIndex As Integer

        ' The designer adds the pages as an array of BaseLayoutItem.
        Public ReadOnly Property TabPages As New DXCollection(Of BaseLayoutItem)

        Public Property SelectedTabPageIndex As Integer
            Get
                Return If(tabs Is Nothing, fSelectedIndex, tabs.SelectedIndex)
            End Get
            Set(value As Integer)
                fSelectedIndex = value
                If tabs IsNot Nothing AndAlso value >= 0 AndAlso value < tabs.TabCount Then tabs.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Dim index = SelectedTabPageIndex
                Return If(index >= 0 AndAlso index < TabPages.Count, TryCast(TabPages(index), LayoutControlGroup), Nothing)
            End Get
            Set(value As LayoutControlGroup)
                SelectedTabPageIndex = TabPages.IndexOf(value)
            End Set
        End Property

        Friend Overrides Sub Place(layout As LayoutControl, container As Control, origin As Point)
            MyBase.Place(layout, container, origin)
            tabs = New TabControl With {.Bounds = Bounds(origin)}
            container.Controls.Add(tabs)
            For Each page In TabPages.OfType(Of LayoutControlGroup)()
                Dim tab As New TabPage(page.Text)
                tabs.TabPages.Add(tab)
                page.PlaceItems(layout, tab, New Point(Math.Max(0, (tabs.DisplayRectangle.Width - page.Size.Width) \ 2), 2))
            Next
            SelectedTabPageIndex = fSelectedIndex
        End Sub

        Friend Overrides Sub ApplyState(parentShown As Boolean)
            Dim shown = parentShown AndAlso Visibility = Utils.LayoutVisibility.Always
            If tabs IsNot Nothing Then tabs.Visible = shown
            For Each page In TabPages
                page.ApplyState(shown)
            Next
        End Sub

        ' The tabs keep their height; each page's items move up within it.
        Friend Overrides Sub MoveUp(dy As Integer)
            MyBase.MoveUp(dy)
            For Each page In TabPages
                page.MoveUp(0)
            Next
        End Sub

        Protected Overrides Function Parts() As Control()
            Return {tabs}
        End Function
    End Class

    Partial Public Class OptionsItemText
        Public Property TextToControlDistance As Integer
    End Class

    Public Enum SizeConstraintsType
        Custom
    End Enum

    Public Enum TextAlignModeItem
        AutoSize
        CustomSize
    End Enum

End Namespace

Namespace DevExpress.XtraLayout.Utils

    Partial Public Class Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
    End Enum

End Namespace

Namespace DevExpress.XtraDataLayout

    ''' <summary>A layout control over a data source (its editors are bound by the designer); HiddenItems' controls are
    ''' not shown.</summary>
    Partial Public Class DataLayoutControl
        Inherits XtraLayout.LayoutControl

        Public Property DataSource As Object
        Public ReadOnly Property HiddenItems As New DXCollection(Of XtraLayout.BaseLayoutItem)
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each item In HiddenItems.OfType(Of XtraLayout.LayoutControlItem)()
                If item.Control IsNot Nothing Then item.Control.Visible = False
            Next
        End Sub
    End Class

    Partial Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

End Namespace
