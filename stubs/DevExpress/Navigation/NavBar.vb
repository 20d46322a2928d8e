' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (navigation): the navigation bar of groups and item links.

Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace DevExpress.XtraNavBar

    ''' <summary>The links of the active group above a button per group; clicking a link raises LinkClicked,
    ''' clicking a group button makes that group the active one.</summary>
    Partial Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private fActiveGroup As NavBarGroup
        Private ReadOnly fBuild As Deferred

        Public Sub New()
            Groups.Owner = Me
            fBuild = New Deferred(Me, AddressOf Build, False)
        End Sub

        ''' <summary>
        ''' PaintStyleKind is only stored; Build lays the bar out the same way for every value,
        ''' unlike DevExpress, where it picks the view the bar is drawn in.
        ''' </summary>
        Public Property PaintStyleKind As NavBarViewKind
        Public ReadOnly Property Groups As New NavBarGroupCollection
        Public ReadOnly Property Items As New NavBarItemCollection
        Public ReadOnly Property OptionsNavPane As New NavBarOptionsNavPane

        Public Property ActiveGroup As NavBarGroup
            Get
                Return fActiveGroup
            End Get
            Set(value As NavBarGroup)
                fActiveGroup = value
                Changed()
            End Set
        End Property

        Public Event LinkClicked As NavBarLinkEventHandler

        Friend Sub Changed()
            fBuild.Request()
        End Sub

        Private Sub Build()
            Dim all = Deferred.Snapshot(Groups)
            If Not all.Contains(fActiveGroup) Then fActiveGroup = all.FirstOrDefault()
            SuspendLayout()
            Deferred.DisposeChildren(Me)
            Dim links As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
            Controls.Add(links)
            If fActiveGroup IsNot Nothing Then
                For Each link In Deferred.Snapshot(fActiveGroup.ItemLinks)
                    Dim view As New LinkLabel With {.Text = link.Caption, .Image = link.Item.SmallImage, .AutoSize = True,
                                                    .ImageAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(If(link.Item.SmallImage Is Nothing, 0, 18), 2, 0, 2)}
                    AddHandler view.LinkClicked, Sub() RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
                    links.Controls.Add(view)
                Next
            End If
            For Each group In all
                Dim header As New Button With {.Text = group.Caption, .Image = group.LargeImage, .Dock = DockStyle.Bottom, .Height = 30,
                                               .TextImageRelation = TextImageRelation.ImageBeforeText, .FlatStyle = FlatStyle.Flat,
                                               .BackColor = If(group Is fActiveGroup, SystemColors.Highlight, SystemColors.Control)}
                AddHandler header.Click, Sub() ActiveGroup = group
                Controls.Add(header)
            Next
            ResumeLayout()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so changes made during designer setup
        ''' still request a rebuild through Changed, unlike DevExpress, which holds updates until
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class NavBarOptionsNavPane
        Public Property ExpandedWidth As Integer
        Public Property ShowGroupImageInHeader As Boolean
    End Class

    ''' <summary>The groups of a nav bar; a group already in it is not added again.</summary>
    Partial Public Class NavBarGroupCollection
        Inherits DXCollection(Of NavBarGroup)

        Friend Owner As NavBarControl

        Public Overloads Function Add() As NavBarGroup
            Dim group As New NavBarGroup()
            Add(group)
            Return group
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            If Contains(item) Then Return
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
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

        Friend Owner As NavBarControl

        Public Sub New()
            ItemLinks.Group = Me
        End Sub

        Public Property Caption As String
        Public Property Expanded As Boolean
        Public Property LargeImage As Image
        Public Property Name As String
        Public ReadOnly Property ItemLinks As New NavBarItemLinkCollection
    End Class

    Partial Public Class NavBarItem
        Inherits Component

        ''' <summary>
        ''' AllowHtmlString is ignored: Build shows the caption text as it is, tags included, unlike
        ''' DevExpress, which formats HTML tags in the caption when this is true.
        ''' </summary>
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

        Friend Group As NavBarGroup

        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item)
            Add(link)
            Return link
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As NavBarItemLink)
            MyBase.InsertItem(index, item)
            If Group IsNot Nothing AndAlso Group.Owner IsNot Nothing Then Group.Owner.Changed()
        End Sub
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
