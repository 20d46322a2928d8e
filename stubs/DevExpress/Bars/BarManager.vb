' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (bars): the bar manager, bars, links, popup menus.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Partial Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar
        Public ReadOnly Property Bars As New DXCollection(Of Bar)
        Public ReadOnly Property DockControls As New DXCollection(Of BarDockControl)
        Public ReadOnly Property Items As New DXCollection(Of BarItem)
        Public ReadOnly Property RepositoryItems As New DXCollection(Of XtraEditors.Repository.RepositoryItem)

        Public Function GetNewItemId() As Integer
            MaxItemId += 1
            Return MaxItemId - 1
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class Bar
        Inherits Component

        Public Property BarName As String
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String
        Public ReadOnly Property LinksPersistInfo As New DXCollection(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    Partial Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Partial Public Class BarDockControl
        Inherits Control

        Public Property Manager As BarManager
    End Class

    Partial Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class

    ''' <summary>The links of a page group, menu or status bar; each link shows one bar item.</summary>
    Partial Public Class BarItemLinkCollection
        Inherits DXCollection(Of BarItemLink)

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item) With {.BeginGroup = beginGroup}
            Add(link)
            Return link
        End Function

        Public Overloads Sub AddRange(items As BarItem())
            For Each value In items
                Add(value)
            Next
        End Sub
    End Class

    Partial Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item)
            Me.UserDefines = userDefines
            Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean)
            Me.New(item, beginGroup)
            Me.UserDefines = userDefines
            Me.Caption = caption
        End Sub

        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean,
                       mostRecentlyUsed As Boolean, width As Integer, keyTip As String, paintStyle As BarItemPaintStyle)
            Me.New(userDefines, item, caption, beginGroup)
            Me.PaintStyle = paintStyle
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public ReadOnly Property UserDefines As BarLinkUserDefines
        Public ReadOnly Property Caption As String
        Public ReadOnly Property PaintStyle As BarItemPaintStyle
    End Class

    Partial Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub New(manager As BarManager)
            Me.Manager = manager
        End Sub

        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As New DXCollection(Of LinkPersistInfo)

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Public Sub ShowPopup(location As Point)
            ' Part 3: show the menu of ItemLinks (and LinksPersistInfo) at the screen location
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class PopupControlContainer
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property Manager As BarManager

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class FormAssistant
        Inherits Component
    End Class

End Namespace

Namespace DevExpress.Utils.Menu

    Partial Public Class DXPopupMenu
    End Class

    Partial Public Class MenuManagerHelper
        Public Shared Sub ShowMenu(menu As DXPopupMenu, lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel, manager As Object,
                                   control As Control, location As Point)
            ' Part 3: show the menu over the control at the location (control coordinates)
        End Sub
    End Class

End Namespace
