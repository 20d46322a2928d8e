' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (bars): the bar manager, bars, links, popup menus; and the helpers the bar and navigation controls share.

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
        ''' <summary>
        ''' Of the docking settings, only DockStyle is read in this stub. Bars cannot be dragged and
        ''' stack in collection order, while DevExpress lets users move bars between the allowed
        ''' edges and orders them by DockRow and DockCol.
        ''' </summary>
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String
        Public ReadOnly Property LinksPersistInfo As New DXCollection(Of LinkPersistInfo)
        ''' <summary>
        ''' Stored only in this stub; DevExpress uses these options for the drag border, the quick
        ''' customization button and bars that span their whole row.
        ''' </summary>
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    Partial Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>An edge of the manager's form; the bars docked at that edge show in it as tool strips.</summary>
    Partial Public Class BarDockControl
        Inherits Control

        Public Sub New()
            Dim builder As New Deferred(Me, AddressOf Build, False)
        End Sub

        Public Property Manager As BarManager

        Private Sub Build()
            ' Left and right edges stay empty in this stub, unlike DevExpress, which shows
            ' vertical bars docked there.
            If Manager Is Nothing OrElse (Dock <> DockStyle.Top AndAlso Dock <> DockStyle.Bottom) Then Return
            Deferred.DisposeChildren(Me)
            Dim edge = If(Dock = DockStyle.Top, BarDockStyle.Top, BarDockStyle.Bottom)
            Dim height = 0
            For Each bar In Manager.Bars
                If bar.DockStyle <> edge Then Continue For
                Dim strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
                BarItemLink.Fill(strip.Items, LinkPersistInfo.Links(bar.LinksPersistInfo), False, False)
                Controls.Add(strip)
                height += strip.Height
            Next
            Me.Height = height
        End Sub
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

        ''' <summary>Puts a view of each link into items (after disposing the views there), with a separator where a group begins.</summary>
        Friend Shared Sub Fill(items As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), inMenu As Boolean, large As Boolean)
            Deferred.DisposeItems(items)
            For Each link In links
                If link Is Nothing OrElse link.Item Is Nothing Then Continue For
                If link.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
                items.Add(link.Item.CreateView(link, inMenu, large))
            Next
        End Sub
    End Class

    ''' <summary>The links of a page group, menu or status bar; each link shows one bar item.</summary>
    Partial Public Class BarItemLinkCollection
        Inherits DXCollection(Of BarItemLink)

        ' Set for the links the ribbons and status bars show: a change rebuilds them.
        Friend Watched As Boolean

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

        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item)
            If Watched Then BarsChange.Raise()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Watched Then BarsChange.Raise()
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

        Friend Shared Function Links(infos As IEnumerable(Of LinkPersistInfo)) As List(Of BarItemLink)
            Return infos.Select(Function(info) New BarItemLink(info.Item) With {.BeginGroup = info.BeginGroup}).ToList()
        End Function
    End Class

    Partial Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private fMenu As ContextMenuStrip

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

        ''' <summary>Shows the menu of the links at the screen location.</summary>
        Public Sub ShowPopup(location As Point)
            If fMenu Is Nothing Then fMenu = New ContextMenuStrip()
            BarItemLink.Fill(fMenu.Items, Links(), True, False)
            fMenu.Show(location)
        End Sub

        Friend Function Links() As List(Of BarItemLink)
            Return ItemLinks.Concat(LinkPersistInfo.Links(LinksPersistInfo)).ToList()
        End Function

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

        ''' <summary>
        ''' Stored only; the panel draws none of these border styles here, while DevExpress paints
        ''' the chosen border.
        ''' </summary>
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

    ''' <summary>Raised when the pages, groups or links the ribbons and status bars show change, from any thread.</summary>
    Friend Class BarsChange
        Friend Shared Event Changed As Action

        Friend Shared Sub Raise()
            RaiseEvent Changed()
        End Sub
    End Class

    ''' <summary>Runs a control's Build on its UI thread: when its handle is created, and once more after each burst of
    ''' requests (from any thread); with watchBars, every BarsChange is such a request.</summary>
    Friend Class Deferred
        Private ReadOnly fControl As Control
        Private ReadOnly fBuild As Action
        Private fPending As Integer

        Friend Sub New(control As Control, build As Action, watchBars As Boolean)
            fControl = control
            fBuild = build
            AddHandler control.HandleCreated, Sub() Run()
            If watchBars Then
                AddHandler BarsChange.Changed, AddressOf Request
                AddHandler control.Disposed, Sub() RemoveHandler BarsChange.Changed, AddressOf Request
            End If
        End Sub

        Friend Sub Request()
            If Not fControl.IsHandleCreated OrElse fControl.IsDisposed Then Return
            If Threading.Interlocked.Exchange(fPending, 1) = 1 Then Return
            Try
                fControl.BeginInvoke(New MethodInvoker(AddressOf Run))
            Catch ex As InvalidOperationException
                fPending = 0
            End Try
        End Sub

        Private Sub Run()
            fPending = 0
            If Not fControl.IsDisposed Then fBuild()
        End Sub

        ''' <summary>The elements of a list another thread may be filling, without throwing.</summary>
        Friend Shared Function Snapshot(Of T)(list As IList(Of T)) As T()
            Do
                Try
                    Dim items(list.Count - 1) As T
                    list.CopyTo(items, 0)
                    Return items.Where(Function(x) x IsNot Nothing).ToArray()
                Catch ex As ArgumentException
                End Try
            Loop
        End Function

        ''' <summary>Disposes the tool strip items (and their drop-down items), so the bar items stop updating them.</summary>
        Friend Shared Sub DisposeItems(items As ToolStripItemCollection)
            For Each item In items.Cast(Of ToolStripItem)().ToArray()
                Dim dropDown = TryCast(item, ToolStripDropDownItem)
                If dropDown IsNot Nothing AndAlso dropDown.HasDropDownItems Then DisposeItems(dropDown.DropDownItems)
                item.Dispose()
            Next
            items.Clear()
        End Sub

        ''' <summary>Disposes the child controls and the tool strip items in them.</summary>
        Friend Shared Sub DisposeChildren(parent As Control)
            For Each child In parent.Controls.Cast(Of Control)().ToArray()
                Dim strip = TryCast(child, ToolStrip)
                If strip IsNot Nothing Then DisposeItems(strip.Items) Else DisposeChildren(child)
                child.Dispose()
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Menu

    ''' <summary>An editor's context menu; the editor puts its commands into Items.</summary>
    Partial Public Class DXPopupMenu
        Friend ReadOnly Items As New List(Of ToolStripItem)
    End Class

    Partial Public Class MenuManagerHelper
        ''' <summary>Shows the menu over the control at the location (control coordinates).</summary>
        Public Shared Sub ShowMenu(menu As DXPopupMenu, lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel, manager As Object,
                                   control As Control, location As Point)
            ' The lookAndFeel and manager arguments are ignored, so the menu is a plain
            ' ContextMenuStrip rather than a skinned DevExpress menu.
            If menu Is Nothing Then Return
            Dim strip As New ContextMenuStrip()
            strip.Items.AddRange(menu.Items.ToArray())
            strip.Show(control, location)
        End Sub
    End Class

End Namespace
