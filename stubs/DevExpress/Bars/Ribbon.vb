' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (ribbon): the ribbon form and control, pages, page categories, page groups, status bar and radial menu.
' The ribbon is a tab strip (the application button, a tab per page, the page header items) above the selected page,
' whose groups are tool strips of the groups' item links with the group caption below.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    Partial Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Partial Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private fTotalPageCategory As RibbonPageCategory
        Private fSelectedPage As RibbonPage
        Private fColorScheme As RibbonControlColorScheme
        Private ReadOnly fTabs As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly fGroups As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
        Private ReadOnly fBuild As Deferred

        Public Sub New()
            Dock = DockStyle.Top
            Height = 125
            Controls.Add(fGroups)
            Controls.Add(fTabs)
            fBuild = New Deferred(Me, AddressOf Build, True)
        End Sub

        ''' <summary>
        ''' RibbonStyle is only stored here: the ribbon is built the same way whatever style is set,
        ''' while DevExpress changes the ribbon's look by style.
        ''' </summary>
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ApplicationButtonDropDownControl As Object
        Public Property ApplicationCaption As String = ""
        Public Property ApplicationDocumentCaption As String = ""
        Public Property StatusBar As RibbonStatusBar
        Public Property ToolTipController As ToolTipController
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New DXCollection(Of BarItem)
        Public ReadOnly Property Manager As New BarManager
        Public ReadOnly Property OptionsAnimation As New RibbonOptionsAnimation
        Public ReadOnly Property OptionsStubGlyphs As New RibbonOptionsStubGlyphs
        Public ReadOnly Property PageCategories As New RibbonPageCategoryCollection
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection With {.Watched = True}
        Public ReadOnly Property Pages As DXCollection(Of RibbonPage) = New BarsCollection(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New DXCollection(Of XtraEditors.Repository.RepositoryItem)

        ' The colour of the application button.
        Public Property ColorScheme As RibbonControlColorScheme
            Get
                Return fColorScheme
            End Get
            Set(value As RibbonControlColorScheme)
                fColorScheme = value
                fBuild.Request()
            End Set
        End Property

        ' The page shown; a page set before its category is added shows once it is.
        Public Property SelectedPage As RibbonPage
            Get
                Return fSelectedPage
            End Get
            Set(value As RibbonPage)
                fSelectedPage = value
                fBuild.Request()
            End Set
        End Property

        Public Property MaxItemId As Integer
            Get
                Return Manager.MaxItemId
            End Get
            Set(value As Integer)
                Manager.MaxItemId = value
            End Set
        End Property

        ' The category of pages that belong to no other; its Collection is PageCategories.
        Public ReadOnly Property TotalPageCategory As RibbonPageCategory
            Get
                If fTotalPageCategory Is Nothing Then fTotalPageCategory = New RibbonPageCategory() With {.Collection = PageCategories}
                Return fTotalPageCategory
            End Get
        End Property

        Public Event ApplicationButtonClick As EventHandler

        ' The pages shown as tabs: Pages, then the pages of the visible categories.
        Private Function ShownPages() As List(Of RibbonPage)
            Dim shown = Deferred.Snapshot(Pages).ToList()
            For Each category In Deferred.Snapshot(PageCategories).Where(Function(c) c.Visible)
                shown.AddRange(Deferred.Snapshot(category.Pages))
            Next
            Return shown
        End Function

        Private Sub Build()
            Dim shown = ShownPages()
            Dim current = If(shown.Contains(fSelectedPage), fSelectedPage, shown.FirstOrDefault())
            Deferred.DisposeItems(fTabs.Items)
            ' Any value but False adds the button, Default included. It is a tab captioned File,
            ' coloured by SchemeColor. ApplicationCaption and ApplicationDocumentCaption are
            ' stored but never shown, unlike DevExpress, where a ribbon form puts them in its
            ' title bar.
            If ShowApplicationButton <> DefaultBoolean.False Then
                Dim file As New ToolStripButton("File") With {.BackColor = SchemeColor(), .ForeColor = Color.White}
                AddHandler file.Click, AddressOf ApplicationButton_Click
                fTabs.Items.Add(file)
            End If
            For Each page In shown
                Dim tab As New ToolStripButton(page.Text) With {.Checked = page Is current}
                Dim category = Deferred.Snapshot(PageCategories).FirstOrDefault(Function(c) c.Pages.Contains(page))
                If category IsNot Nothing AndAlso Not category.Color.IsEmpty Then tab.BackColor = category.Color
                AddHandler tab.Click, Sub() SelectedPage = page
                fTabs.Items.Add(tab)
            Next
            For Each link In Deferred.Snapshot(PageHeaderItemLinks)
                Dim view = link.Item.CreateView(link, False, False)
                view.Alignment = ToolStripItemAlignment.Right
                fTabs.Items.Add(view)
            Next
            fGroups.SuspendLayout()
            Deferred.DisposeChildren(fGroups)
            If current IsNot Nothing Then
                For Each group In Deferred.Snapshot(current.Groups)
                    fGroups.Controls.Add(GroupView(group))
                Next
            End If
            fGroups.ResumeLayout()
        End Sub

        ' A group: a tool strip of its links over its caption (with the caption button when shown).
        Private Function GroupView(group As RibbonPageGroup) As Control
            Dim strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = False}
            BarItemLink.Fill(strip.Items, Deferred.Snapshot(group.ItemLinks), False, True)
            ' Laid out before it is measured: under Mono a scaled image counts in an item's width only once the item is placed.
            strip.PerformLayout()
            Dim caption As New Label With {.Text = group.Text, .Dock = DockStyle.Bottom, .Height = 18, .TextAlign = ContentAlignment.MiddleCenter}
            Dim box As New Panel With {.Height = Math.Max(60, fGroups.ClientSize.Height - SystemInformation.HorizontalScrollBarHeight - 6), .Enabled = group.Enabled, .BorderStyle = BorderStyle.FixedSingle}
            box.Width = Math.Max(strip.PreferredSize.Width, TextRenderer.MeasureText(group.Text, caption.Font).Width + 30) + 4
            box.Controls.Add(strip)
            box.Controls.Add(caption)
            If group.ShowCaptionButton Then
                Dim captionButton As New LinkLabel With {.Text = "»", .Dock = DockStyle.Right, .AutoSize = True}
                AddHandler captionButton.Click, Sub() group.OnCaptionButtonClick()
                caption.Controls.Add(captionButton)
            End If
            Return box
        End Function

        Private Function SchemeColor() As Color
            Select Case fColorScheme
                Case RibbonControlColorScheme.Black : Return Color.FromArgb(60, 60, 60)
                Case RibbonControlColorScheme.DarkBlue : Return Color.FromArgb(0, 51, 102)
                Case RibbonControlColorScheme.Green : Return Color.FromArgb(33, 115, 70)
                Case RibbonControlColorScheme.Orange : Return Color.FromArgb(210, 71, 38)
                Case RibbonControlColorScheme.Purple : Return Color.FromArgb(128, 57, 123)
                Case RibbonControlColorScheme.Red : Return Color.FromArgb(164, 38, 44)
                Case RibbonControlColorScheme.Teal : Return Color.FromArgb(0, 124, 128)
                Case Else : Return Color.FromArgb(43, 87, 154)
            End Select
        End Function

        ' The application button opens the backstage view over the form.
        Private Sub ApplicationButton_Click(sender As Object, e As EventArgs)
            RaiseEvent ApplicationButtonClick(Me, EventArgs.Empty)
            Dim backstage = TryCast(ApplicationButtonDropDownControl, BackstageViewControl)
            If backstage IsNot Nothing Then backstage.ShowOver(FindForm())
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub; instead each change asks fBuild for a
        ''' rebuild. DevExpress's ribbon uses the pair to hold off updates while the designer
        ''' initializes it.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The pages, categories and groups of the ribbons: a change rebuilds them.</summary>
    Friend Class BarsCollection(Of T)
        Inherits DXCollection(Of T)

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            BarsChange.Raise()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            BarsChange.Raise()
        End Sub
    End Class

    ''' <summary>The ribbon's page categories, also by caption; a category already in it is not added again, but shows
    ''' again (a screen adds its hidden category back when it opens again).</summary>
    Partial Public Class RibbonPageCategoryCollection
        Inherits DXCollection(Of RibbonPageCategory)

        Default Public Overloads ReadOnly Property Item(text As String) As RibbonPageCategory
            Get
                Return Deferred.Snapshot(Me).FirstOrDefault(Function(c) c.Text = text)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageCategory)
            If Contains(item) Then
                item.Visible = True
                Return
            End If
            MyBase.InsertItem(index, item)
            BarsChange.Raise()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            BarsChange.Raise()
        End Sub
    End Class

    Partial Public Class RibbonOptionsAnimation
        Public Property PageCategoryShowAnimation As DefaultBoolean
    End Class

    Partial Public Class RibbonOptionsStubGlyphs
        Public Property AllowStubGlyphs As DefaultBoolean
    End Class

    Partial Public Class RibbonPage
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Text As String = ""
        Public ReadOnly Property Groups As DXCollection(Of RibbonPageGroup) = New BarsCollection(Of RibbonPageGroup)
    End Class

    Partial Public Class RibbonPageCategory
        Inherits Component

        Private fCollection As DXCollection(Of RibbonPageCategory)
        Private fVisible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Sub New(text As String, color As Color, visible As Boolean)
            Me.Text = text
            Me.Color = color
            Me.Visible = visible
        End Sub

        Public Property AutoStretchPageHeaders As Boolean
        Public Property Color As Color
        Public Property ShowCaption As Boolean
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Text As String = ""
        Public ReadOnly Property Pages As DXCollection(Of RibbonPage) = New BarsCollection(Of RibbonPage)

        ' A hidden category's pages show no tabs.
        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                BarsChange.Raise()
            End Set
        End Property

        Public Property Collection As DXCollection(Of RibbonPageCategory)
            Get
                Return fCollection
            End Get
            Friend Set(value As DXCollection(Of RibbonPageCategory))
                fCollection = value
            End Set
        End Property

        ' For Each over the total category goes through the ribbon's categories.
        Public Function GetEnumerator() As IEnumerator(Of RibbonPageCategory)
            Return If(Collection, New DXCollection(Of RibbonPageCategory)()).GetEnumerator()
        End Function
    End Class

    Partial Public Class RibbonPageGroup
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Property AllowTextClipping As Boolean
        Public Property ShowCaptionButton As Boolean
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Enabled As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection With {.Watched = True}

        Public Event CaptionButtonClick As RibbonPageGroupEventHandler

        Friend Sub OnCaptionButtonClick()
            RaiseEvent CaptionButtonClick(Me, New RibbonPageGroupEventArgs())
        End Sub
    End Class

    Partial Public Class RibbonPageGroupEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub RibbonPageGroupEventHandler(sender As Object, e As RibbonPageGroupEventArgs)

    ''' <summary>The status strip of the item links; right-aligned items after a spring.</summary>
    Partial Public Class RibbonStatusBar
        Inherits StatusStrip

        Public Sub New()
            Dim builder As New Deferred(Me, AddressOf Build, True)
        End Sub

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection With {.Watched = True}

        Private Sub Build()
            Dim links = Deferred.Snapshot(ItemLinks)
            BarItemLink.Fill(Items, links.Where(Function(l) l.Item.Alignment <> BarItemLinkAlignment.Right), False, False)
            Items.Add(New ToolStripStatusLabel() With {.Spring = True})
            For Each link In links.Where(Function(l) l.Item.Alignment = BarItemLinkAlignment.Right)
                Items.Add(link.Item.CreateView(link, False, False))
            Next
        End Sub
    End Class

    ''' <summary>Shown as a context menu of its links.</summary>
    Partial Public Class RadialMenu
        Inherits PopupMenu

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' These settings are only stored. The menu opens as an ordinary popup list, so radius,
        ''' glyph and auto-expand have no effect, unlike the DevExpress radial menu.
        ''' </summary>
        Public Property AutoExpand As Boolean
        Public Property ItemAutoSize As RadialMenuItemAutoSize
        Public Property MenuRadius As Integer
        Public Property Glyph As Image
        Public Property Ribbon As RibbonControl
    End Class

    Partial Public Class GalleryItemClickEventArgs
        Inherits EventArgs
    End Class

End Namespace
