' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (navigation): tab and navigation panes with their pages, the office navigation bar and the accordion.

Imports DevExpress.Utils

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

    Partial Public Class NavigationPane
        Inherits Control
        Implements ISupportInitialize

        Public Property AllowTransitionAnimation As DefaultBoolean
        Public Property RegularSize As Size
        Public Property TransitionType As Utils.Animation.Transitions
        Public ReadOnly Property PageProperties As New NavigationPageProperties
        Public ReadOnly Property Pages As New DXCollection(Of NavigationPageBase)
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties

        ' Part 3: the pane shows the page buttons of Pages and the selected page
        Public Property SelectedPage As NavigationPage

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class TabPane
        Inherits Control
        Implements ISupportInitialize

        Public Property AllowTransitionAnimation As DefaultBoolean
        Public Property RegularSize As Size
        Public Property TransitionType As Utils.Animation.Transitions
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceButton As New StateAppearances
        Public ReadOnly Property Pages As New DXCollection(Of NavigationPageBase)
        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties

        ' Part 3: the pane shows a tab for each of Pages and the selected page; SelectedPage and SelectedPageIndex agree
        Public Property SelectedPage As TabNavigationPage
        Public Property SelectedPageIndex As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class OfficeNavigationBar
        Inherits Control
        Implements ISupportInitialize

        Public Property PeekFormShowDelay As Integer
        Public Property SelectedItem As NavigationBarItem

        ' Part 3: the bar shows Items; clicking one raises ItemClick, hovering raises QueryPeekFormContent and shows its Control
        Public ReadOnly Property Items As New DXCollection(Of NavigationBarItem)

        Public Event ItemClick As NavigationBarItemEventHandler
        Public Event QueryPeekFormContent As QueryPeekFormContentEventHandler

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

    Partial Public Class AccordionControl
        Inherits Panel
        Implements ISupportInitialize

        Public Property AllowElementDragging As Boolean
        Public Property AnimationType As AnimationType
        Public Property ExpandElementMode As ExpandElementMode
        Public Property ScrollBarMode As ScrollBarMode
        Public Property ShowFilterControl As ShowFilterControl

        ' Part 3: the control lists Elements (groups that expand to their child elements or content container)
        Public ReadOnly Property Elements As New DXCollection(Of AccordionControlElement)
        Public ReadOnly Property OptionsMinimizing As New AccordionOptionsMinimizing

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
