' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (navigation): tab and navigation panes with their pages, the office navigation bar and the accordion.

Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace DevExpress.XtraBars.Navigation

    Partial Public Class NavigationPageBase
        Inherits Panel

        Public Property Caption As String = ""
        Public Property Image As Image
    End Class

    Partial Public Class NavigationPage
        Inherits NavigationPageBase

        Public ReadOnly Property CustomHeaderButtons As New DXCollection(Of Docking2010.IButton)

        Public Event CustomButtonClick As Docking2010.ButtonEventHandler

        Friend Sub OnCustomButtonClick(button As Docking2010.IButton)
            RaiseEvent CustomButtonClick(Me, New Docking2010.ButtonEventArgs(button))
        End Sub
    End Class

    Partial Public Class TabNavigationPage
        Inherits NavigationPageBase

        Public Property ItemShowMode As ItemShowMode
        Public ReadOnly Property Properties As New NavigationPageProperties
    End Class

    Partial Public Class NavigationPageProperties
        Public Property ShowCollapseButton As Boolean = True
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowMode As ItemShowMode
    End Class

    Partial Public Class TransitionAnimationProperties
        Public Property FrameInterval As Integer
    End Class

    ''' <summary>The page buttons of a tab or navigation pane, and the one page of it shown (filling the rest of the pane).</summary>
    Friend Class PageSwitcher
        Private ReadOnly fPane As Control
        Private ReadOnly fPages As DXCollection(Of NavigationPageBase)
        Private ReadOnly fButtons As FlowLayoutPanel
        Private ReadOnly fShown As Action
        Friend Selected As NavigationPageBase

        Friend Sub New(pane As Control, pages As DXCollection(Of NavigationPageBase), buttons As FlowLayoutPanel, shown As Action)
            fPane = pane
            fPages = pages
            fButtons = buttons
            fShown = shown
            pane.Controls.Add(buttons)
            Dim builder As New Deferred(pane, AddressOf Build, False)
        End Sub

        Private Sub Build()
            Deferred.DisposeChildren(fButtons)
            For Each page In fPages
                Dim button As New Button With {.Text = page.Caption, .Tag = page, .AutoSize = True, .FlatStyle = FlatStyle.Flat}
                AddHandler button.Click, Sub() Show(page)
                fButtons.Controls.Add(button)
            Next
            Show(If(Selected, fPages.FirstOrDefault()))
        End Sub

        Friend Sub Show(page As NavigationPageBase)
            Selected = page
            For Each p In fPages
                If p.Parent IsNot fPane Then fPane.Controls.Add(p)
                p.Visible = p Is page
            Next
            If page IsNot Nothing Then
                page.Dock = DockStyle.Fill
                page.BringToFront()
            End If
            For Each button In fButtons.Controls.OfType(Of Button)()
                button.BackColor = If(button.Tag Is page, SystemColors.Highlight, SystemColors.Control)
            Next
            If fShown IsNot Nothing Then fShown()
            fButtons.SendToBack()
        End Sub

        Friend Property SelectedIndex As Integer
            Get
                Return fPages.IndexOf(Selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < fPages.Count Then Show(fPages(value))
            End Set
        End Property
    End Class

    ''' <summary>Page buttons down the left; the selected page with its custom header buttons above it.</summary>
    Partial Public Class NavigationPane
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly fHeader As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
        Private ReadOnly fSwitcher As PageSwitcher

        Public Sub New()
            Controls.Add(fHeader)
            fSwitcher = New PageSwitcher(Me, Pages, New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 110, .FlowDirection = FlowDirection.TopDown}, AddressOf ShowHeader)
        End Sub

        ''' <summary>
        ''' These are stored only: pages switch at once, with no transition, unlike DevExpress,
        ''' where a NavigationPane can animate page changes by TransitionType.
        ''' </summary>
        Public Property AllowTransitionAnimation As DefaultBoolean
        Public Property RegularSize As Size
        Public Property TransitionType As Utils.Animation.Transitions
        ''' <summary>
        ''' PageProperties is never read, so the collapse and expand buttons and the show mode have
        ''' no effect in this stub, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property PageProperties As New NavigationPageProperties
        Public ReadOnly Property Pages As New DXCollection(Of NavigationPageBase)
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties

        Public Property SelectedPage As NavigationPage
            Get
                Return TryCast(fSwitcher.Selected, NavigationPage)
            End Get
            Set(value As NavigationPage)
                fSwitcher.Show(value)
            End Set
        End Property

        Private Sub ShowHeader()
            Deferred.DisposeChildren(fHeader)
            Dim page = SelectedPage
            If page Is Nothing Then Return
            For Each button In page.CustomHeaderButtons
                Dim view As New Button With {.Text = button.Properties.Caption, .Image = button.Properties.Image, .AutoSize = True,
                                             .TextImageRelation = TextImageRelation.ImageBeforeText}
                AddHandler view.Click, Sub() page.OnCustomButtonClick(button)
                fHeader.Controls.Add(view)
            Next
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub. In DevExpress they hold back updates
        ''' while designer code sets the control up.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A row of page buttons above the selected page.</summary>
    Partial Public Class TabPane
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly fSwitcher As PageSwitcher

        Public Sub New()
            fSwitcher = New PageSwitcher(Me, Pages, New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}, Nothing)
        End Sub

        ''' <summary>
        ''' As in NavigationPane, these are stored only: switching tabs is never animated here.
        ''' </summary>
        Public Property AllowTransitionAnimation As DefaultBoolean
        Public Property RegularSize As Size
        Public Property TransitionType As Utils.Animation.Transitions
        ''' <summary>
        ''' Appearance and AppearanceButton are never read. The tab buttons keep flat system colors,
        ''' with the highlight color on the selected one, unlike DevExpress, which paints them from
        ''' these settings.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceButton As New StateAppearances
        Public ReadOnly Property Pages As New DXCollection(Of NavigationPageBase)
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties

        Public Property SelectedPage As TabNavigationPage
            Get
                Return TryCast(fSwitcher.Selected, TabNavigationPage)
            End Get
            Set(value As TabNavigationPage)
                fSwitcher.Show(value)
            End Set
        End Property

        ' An index out of range leaves the selection as it is.
        Public Property SelectedPageIndex As Integer
            Get
                Return fSwitcher.SelectedIndex
            End Get
            Set(value As Integer)
                fSwitcher.SelectedIndex = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A row of item buttons; a click selects the item and raises ItemClick, hovering shows the peek content.</summary>
    Partial Public Class OfficeNavigationBar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly fButtons As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Private fSelectedItem As NavigationBarItem
        Private fPeek As ToolStripDropDown

        Public Sub New()
            Controls.Add(fButtons)
            Dim builder As New Deferred(Me, AddressOf Build, False)
        End Sub

        ''' <summary>
        ''' This is stored only. The peek opens on the system's mouse hover time rather than after
        ''' this delay, as it does in DevExpress.
        ''' </summary>
        Public Property PeekFormShowDelay As Integer
        Public ReadOnly Property Items As New DXCollection(Of NavigationBarItem)

        Public Property SelectedItem As NavigationBarItem
            Get
                Return fSelectedItem
            End Get
            Set(value As NavigationBarItem)
                fSelectedItem = value
                For Each button In fButtons.Controls.OfType(Of Button)()
                    button.Font = New Font(Font, If(button.Tag Is value, FontStyle.Bold, FontStyle.Regular))
                Next
            End Set
        End Property

        Public Event ItemClick As NavigationBarItemEventHandler
        Public Event QueryPeekFormContent As QueryPeekFormContentEventHandler

        Private Sub Build()
            Deferred.DisposeChildren(fButtons)
            For Each item In Items
                Dim button As New Button With {.Text = item.Text, .Tag = item, .AutoSize = True, .FlatStyle = FlatStyle.Flat}
                AddHandler button.Click, Sub()
                                             SelectedItem = item
                                             RaiseEvent ItemClick(Me, New NavigationBarItemEventArgs(item))
                                         End Sub
                AddHandler button.MouseHover, Sub() Peek(item, button)
                AddHandler button.MouseLeave, Sub() ClosePeek()
                fButtons.Controls.Add(button)
            Next
            SelectedItem = fSelectedItem
        End Sub

        Private Sub Peek(item As NavigationBarItem, button As Button)
            Dim e As New QueryPeekFormContentEventArgs(item)
            RaiseEvent QueryPeekFormContent(Me, e)
            If e.Control Is Nothing Then Return
            ClosePeek()
            fPeek = New ToolStripDropDown With {.AutoClose = False}
            fPeek.Items.Add(New ToolStripControlHost(e.Control))
            fPeek.Show(button.PointToScreen(New Point(0, -e.Control.Height - 8)))
        End Sub

        Private Sub ClosePeek()
            If fPeek Is Nothing Then Return
            fPeek.Close()
            fPeek.Dispose()
            fPeek = Nothing
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class NavigationBarItem
        Inherits Component

        Public Property Name As String
        Public Property Text As String
    End Class

    Partial Public Class NavigationBarItemEventArgs
        Inherits EventArgs

        Public Sub New(item As NavigationBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As NavigationBarItem
    End Class

    Public Delegate Sub NavigationBarItemEventHandler(sender As Object, e As NavigationBarItemEventArgs)

    Partial Public Class QueryPeekFormContentEventArgs
        Inherits EventArgs

        Public Sub New(item As NavigationBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As NavigationBarItem
        Public Property Control As Control
    End Class

    Public Delegate Sub QueryPeekFormContentEventHandler(sender As Object, e As QueryPeekFormContentEventArgs)

    ''' <summary>A scrolling column of element headers; clicking one raises its Click and, when it has child elements or
    ''' a content container, expands or collapses them below it.</summary>
    Partial Public Class AccordionControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly fHeaders As New List(Of Button)

        Public Sub New()
            AutoScroll = True
            Dim builder As New Deferred(Me, AddressOf Build, False)
        End Sub

        ''' <summary>
        ''' These options are stored only. Elements never drag, animate, filter or minimize in this
        ''' stub, scrolling is the panel's own AutoScroll, and each element expands or collapses
        ''' independently of the others.
        ''' </summary>
        Public Property AllowElementDragging As Boolean
        Public Property AnimationType As AnimationType
        Public Property ExpandElementMode As ExpandElementMode
        Public Property ScrollBarMode As ScrollBarMode
        Public Property ShowFilterControl As ShowFilterControl
        Public ReadOnly Property Elements As New DXCollection(Of AccordionControlElement)
        Public ReadOnly Property OptionsMinimizing As New AccordionOptionsMinimizing

        Private Sub Build()
            SuspendLayout()
            For Each header In fHeaders
                header.Dispose()
            Next
            fHeaders.Clear()
            For Each content In Controls.OfType(Of AccordionContentContainer)()
                content.Visible = False
            Next
            Dim y = AutoScrollPosition.Y
            For Each element In Elements
                Place(element, 0, y)
            Next
            ResumeLayout()
        End Sub

        Private Sub Place(element As AccordionControlElement, level As Integer, ByRef y As Integer)
            Dim indent = level * 12
            Dim width = ClientSize.Width - indent
            Dim header As New Button With {.Text = element.Text, .Bounds = New Rectangle(indent, y, width, 28), .FlatStyle = FlatStyle.Flat,
                                           .TextAlign = ContentAlignment.MiddleLeft, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
            AddHandler header.Click, Sub()
                                         element.OnClick()
                                         If element.Elements.Count = 0 AndAlso element.ContentContainer Is Nothing Then Return
                                         element.Expanded = Not element.Expanded
                                         BeginInvoke(New MethodInvoker(AddressOf Build))
                                     End Sub
            fHeaders.Add(header)
            Controls.Add(header)
            y += header.Height
            If Not element.Expanded Then Return
            For Each child In element.Elements
                Place(child, level + 1, y)
            Next
            Dim content = element.ContentContainer
            If content Is Nothing Then Return
            If content.Parent IsNot Me Then Controls.Add(content)
            content.Bounds = New Rectangle(indent, y, width, content.Height)
            content.Anchor = header.Anchor
            content.Visible = True
            y += content.Height
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class AccordionOptionsMinimizing
        Public Property AllowMinimizing As Boolean = True
        Public Property NormalWidth As Integer
    End Class

    Partial Public Class AccordionControlElement
        Inherits Component

        Public Property ContentContainer As AccordionContentContainer
        Public Property Expanded As Boolean
        Public Property Name As String
        Public Property Style As ElementStyle
        Public Property Text As String
        Public ReadOnly Property Elements As New DXCollection(Of AccordionControlElement)

        Public Event Click As EventHandler

        Friend Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Partial Public Class AccordionContentContainer
        Inherits Panel

        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Enum AnimationType
        None
        Fade
    End Enum

    Public Enum ElementStyle
        Item
    End Enum

    Public Enum ExpandElementMode
        Multiple
    End Enum

    Public Enum ItemShowMode
        ImageAndText
    End Enum

    Public Enum ScrollBarMode
        Hidden
        Touch
    End Enum

    Public Enum ShowFilterControl
        Never
    End Enum

End Namespace
