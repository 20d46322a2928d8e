' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (navigation): the navigation bar of groups and item links.

Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar

    Partial Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Public Property ActiveGroup As NavBarGroup
        Public Property PaintStyleKind As NavBarViewKind

        ' Part 3: the control shows Groups with their item links; clicking a link raises LinkClicked
        Public ReadOnly Property Groups As New NavBarGroupCollection
        Public ReadOnly Property Items As New NavBarItemCollection
        Public ReadOnly Property OptionsNavPane As New NavBarOptionsNavPane

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class NavBarOptionsNavPane
        Public Property ExpandedWidth As Integer
        Public Property ShowGroupImageInHeader As Boolean
    End Class

    Partial Public Class NavBarGroupCollection
        Inherits DXCollection(Of NavBarGroup)

        Public Overloads Function Add() As NavBarGroup
            Dim group As New NavBarGroup()
            Add(group)
            Return group
        End Function
    End Class

    Partial Public Class NavBarItemCollection
        Inherits DXCollection(Of NavBarItem)

        Public Overloads Function Add() As NavBarItem
            Dim newItem As New NavBarItem()
            Add(newItem)
            Return newItem
        End Function
    End Class

    Partial Public Class NavBarGroup
        Inherits Component

        Public Property Caption As String
        Public Property Expanded As Boolean
        Public Property LargeImage As Image
        Public Property Name As String
        Public ReadOnly Property ItemLinks As New NavBarItemLinkCollection
    End Class

    Partial Public Class NavBarItem
        Inherits Component

        Public Property AllowHtmlString As DefaultBoolean
        Public Property Caption As String
        Public Property Name As String
        Public Property SmallImage As Image
    End Class

    Partial Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As NavBarItem

        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class

    Partial Public Class NavBarItemLinkCollection
        Inherits DXCollection(Of NavBarItemLink)

        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item)
            Add(link)
            Return link
        End Function
    End Class

    Partial Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Enum NavBarViewKind
        NavigationPane
    End Enum

End Namespace
