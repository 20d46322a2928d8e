' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (bars): bar items (buttons, sub menus, check, edit and static items) and their click event.
' Each link of an item on a ribbon group, menu or status bar is shown by a tool strip item (a view) that follows the item's state.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Partial Public Class BarItem
        Inherits Component

        Private fCaption As String = ""
        Private fEnabled As Boolean = True
        Private fVisibility As BarItemVisibility
        Private fGlyph As Image
        Private fLargeGlyph As Image
        Private ReadOnly fViews As New List(Of ToolStripItem)

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.Caption = caption
            manager.Items.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        ''' <summary>
        ''' Ignored by this stub, which adds every view in link order; in DevExpress, Right
        ''' alignment moves the link to the far end of a bar or status bar.
        ''' </summary>
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowHtmlText As DefaultBoolean
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        ''' <summary>
        ''' Never shown in this stub, so items have no hover tip; DevExpress shows the super tooltip
        ''' when the pointer rests on the link.
        ''' </summary>
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        ''' <summary>
        ''' Ignored in this stub, as is ItemInMenuAppearance, so views keep the default tool strip
        ''' colours and fonts; DevExpress paints the item with these appearances.
        ''' </summary>
        Public ReadOnly Property ItemAppearance As New StateAppearances
        Public ReadOnly Property ItemInMenuAppearance As New StateAppearances

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value
                Refresh()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value
                Refresh()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return fVisibility
            End Get
            Set(value As BarItemVisibility)
                fVisibility = value
                Refresh()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return fGlyph
            End Get
            Set(value As Image)
                fGlyph = value
                Refresh()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return fLargeGlyph
            End Get
            Set(value As Image)
                fLargeGlyph = value
                Refresh()
            End Set
        End Property

        ' Raised when the user clicks one of the item's links.
        Public Event ItemClick As ItemClickEventHandler

        ''' <summary>Does what the user's click on the item does (the views call it): raises ItemClick with the item.</summary>
        Public Sub PerformClick()
            OnClick(New BarItemLink(Me))
        End Sub

        Friend Overridable Sub OnClick(link As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        ' The links the item's drop-down lists; Nothing when it has no drop-down.
        Friend Overridable Function DropDownLinks() As List(Of BarItemLink)
            Return Nothing
        End Function

        ' A new tool strip item of the kind that shows this item.
        Friend Overridable Function NewView(inMenu As Boolean) As ToolStripItem
            If DropDownLinks() Is Nothing Then Return If(inMenu, New ToolStripMenuItem(), CType(New ToolStripButton(), ToolStripItem))
            If inMenu Then Return New ToolStripMenuItem()
            Dim button = TryCast(Me, BarButtonItem)
            If button IsNot Nothing AndAlso Not button.ActAsDropDown Then Return New ToolStripSplitButton()
            Return New ToolStripDropDownButton()
        End Function

        ''' <summary>A view of the link: a menu item in menus, a button with its large image above the text in ribbon groups.</summary>
        Friend Function CreateView(link As BarItemLink, inMenu As Boolean, large As Boolean) As ToolStripItem
            Dim view = NewView(inMenu)
            If large AndAlso (RibbonStyle And Ribbon.RibbonItemStyles.SmallWithText) = 0 Then
                view.TextImageRelation = TextImageRelation.ImageAboveText
                view.ImageScaling = ToolStripItemImageScaling.None
            End If
            Dim split = TryCast(view, ToolStripSplitButton)
            If split IsNot Nothing Then
                AddHandler split.ButtonClick, Sub() OnClick(link)
            ElseIf Not TypeOf view Is ToolStripLabel AndAlso Not TypeOf view Is ToolStripControlHost Then
                AddHandler view.Click, Sub() OnClick(link)
            End If
            Dim dropDown = TryCast(view, ToolStripDropDownItem)
            If dropDown IsNot Nothing AndAlso DropDownLinks() IsNot Nothing Then
                BarItemLink.Fill(dropDown.DropDownItems, DropDownLinks(), True, False)
                AddHandler dropDown.DropDownOpening, Sub() BarItemLink.Fill(dropDown.DropDownItems, DropDownLinks(), True, False)
            End If
            SyncLock fViews
                fViews.RemoveAll(Function(v) v.IsDisposed)
                fViews.Add(view)
            End SyncLock
            Apply(view)
            Return view
        End Function

        ' Brings the views up to date, each on the thread of the strip that shows it.
        Friend Sub Refresh()
            Dim views As ToolStripItem()
            SyncLock fViews
                views = fViews.Where(Function(v) Not v.IsDisposed).ToArray()
            End SyncLock
            For Each view In views
                Dim strip = view.Owner
                If strip IsNot Nothing AndAlso strip.InvokeRequired Then
                    strip.BeginInvoke(New MethodInvoker(Sub() Apply(view)))
                Else
                    Apply(view)
                End If
            Next
        End Sub

        Friend Overridable Sub Apply(view As ToolStripItem)
            If view.IsDisposed Then Return
            ' Captions with AllowHtmlText carry <br>, <b>, <size=..> and <color=..> tags: shown as plain text.
            view.Text = If(AllowHtmlText = DefaultBoolean.False, fCaption, XtraEditors.LabelControl.PlainText(If(fCaption, "")))
            view.Enabled = fEnabled
            view.Visible = fVisibility <> BarItemVisibility.Never AndAlso fVisibility <> BarItemVisibility.OnlyInCustomizing
            Dim small = If(fGlyph, ImageOptions.Image)
            view.Image = If(view.TextImageRelation = TextImageRelation.ImageAboveText, If(If(fLargeGlyph, ImageOptions.LargeImage), small), small)
        End Sub
    End Class

    Partial Public Class BarItemImageOptions
        Public Property AllowStubGlyph As DefaultBoolean
        Public Property Image As Image
        Public Property LargeImage As Image
        ''' <summary>
        ''' Never drawn by this stub, which shows only Glyph, LargeGlyph, Image and LargeImage;
        ''' DevExpress renders the SVG image when one is set.
        ''' </summary>
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    Partial Public Class BarButtonItem
        Inherits BarItem

        Private fButtonStyle As BarButtonStyle
        Private fDropDownControl As PopupMenu
        Private fActAsDropDown As Boolean

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public Property AllowStubGlyph As DefaultBoolean
        Public Property Description As String
        ''' <summary>
        ''' Ignored in this stub, where ItemClick is always raised during the click itself;
        ''' DevExpress can postpone it until an open menu has closed.
        ''' </summary>
        Public Property ItemClickFireMode As BarItemEventFireMode

        ' These three choose the kind of view: the ribbons and status bars are rebuilt when one changes.
        Public Property ButtonStyle As BarButtonStyle
            Get
                Return fButtonStyle
            End Get
            Set(value As BarButtonStyle)
                fButtonStyle = value
                BarsChange.Raise()
            End Set
        End Property

        Public Property DropDownControl As PopupMenu
            Get
                Return fDropDownControl
            End Get
            Set(value As PopupMenu)
                fDropDownControl = value
                BarsChange.Raise()
            End Set
        End Property

        Public Property ActAsDropDown As Boolean
            Get
                Return fActAsDropDown
            End Get
            Set(value As Boolean)
                fActAsDropDown = value
                BarsChange.Raise()
            End Set
        End Property

        Friend Overrides Function DropDownLinks() As List(Of BarItemLink)
            If fButtonStyle <> BarButtonStyle.DropDown OrElse fDropDownControl Is Nothing Then Return Nothing
            Return fDropDownControl.Links()
        End Function

        Friend Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Dim view = MyBase.NewView(inMenu)
            Dim button = TryCast(view, ToolStripButton)
            If button IsNot Nothing Then button.CheckOnClick = fButtonStyle = BarButtonStyle.Check
            Return view
        End Function
    End Class

    Partial Public Class BarSubItem
        Inherits BarItem

        Private ReadOnly fLinks As New List(Of BarItemLink)

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public ReadOnly Property LinksPersistInfo As New DXCollection(Of LinkPersistInfo)

        Public Event ItemPress As ItemClickEventHandler

        Public Sub AddItem(item As BarItem)
            SyncLock fLinks
                fLinks.Add(New BarItemLink(item))
            End SyncLock
        End Sub

        Public Sub AddItems(items As BarItem())
            For Each item In items
                AddItem(item)
            Next
        End Sub

        Friend Overrides Function DropDownLinks() As List(Of BarItemLink)
            SyncLock fLinks
                Return LinkPersistInfo.Links(LinksPersistInfo).Concat(fLinks).ToList()
            End SyncLock
        End Function

        Friend Overrides Sub OnClick(link As BarItemLink)
            RaiseEvent ItemPress(Me, New ItemClickEventArgs(Me, link))
            MyBase.OnClick(link)
        End Sub
    End Class

    Partial Public Class BarCheckItem
        Inherits BarItem

        Private fChecked As Boolean

        ''' <summary>
        ''' Ignored in this stub: a checked item shows only as a checked button or menu item, not
        ''' with the check box DevExpress can draw beside its text.
        ''' </summary>
        Public Property CheckBoxVisibility As CheckBoxVisibility

        ' Clicking the item toggles Checked; each change raises CheckedChanged.
        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                If fChecked = value Then Return
                fChecked = value
                Refresh()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, New BarItemLink(Me)))
            End Set
        End Property

        Public Event CheckedChanged As ItemClickEventHandler

        Friend Overrides Sub OnClick(link As BarItemLink)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub Apply(view As ToolStripItem)
            MyBase.Apply(view)
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = fChecked
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = fChecked
        End Sub
    End Class

    Partial Public Class BarEditItem
        Inherits BarItem

        Private fEdit As XtraEditors.Repository.RepositoryItem
        Private fEditValue As Object

        ''' <summary>
        ''' Ignored in this stub; Apply puts the caption only into the editor's tooltip, while
        ''' DevExpress shows the caption beside the editor.
        ''' </summary>
        Public Property CaptionAlignment As HorzAlignment
        Public Property EditWidth As Integer

        ' The repository item the item's editor is made from.
        Public Property Edit As XtraEditors.Repository.RepositoryItem
            Get
                Return fEdit
            End Get
            Set(value As XtraEditors.Repository.RepositoryItem)
                fEdit = value
                BarsChange.Raise()
            End Set
        End Property

        ' The value of the item's editors; a change raises EditValueChanged.
        Public Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                If Object.Equals(fEditValue, value) Then Return
                fEditValue = value
                Refresh()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Event EditValueChanged As EventHandler

        Friend Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            If fEdit Is Nothing Then Return New ToolStripLabel()
            ' As Edit.CreateEditor, but the editor takes the item's value before it takes Edit as its Properties:
            ' making a view raises none of Edit's events.
            Dim editor = fEdit.NewEditor()
            editor.EditValue = fEditValue
            editor.SetProperties(fEdit)
            If EditWidth > 0 Then editor.Width = EditWidth
            AddHandler editor.EditValueChanged, Sub() EditValue = editor.EditValue
            Return New ToolStripControlHost(editor)
        End Function

        Friend Overrides Sub Apply(view As ToolStripItem)
            Dim host = TryCast(view, ToolStripControlHost)
            If host Is Nothing Then
                MyBase.Apply(view)
                Return
            End If
            If view.IsDisposed Then Return
            view.Visible = Visibility <> BarItemVisibility.Never AndAlso Visibility <> BarItemVisibility.OnlyInCustomizing
            view.ToolTipText = Caption
            DirectCast(host.Control, XtraEditors.BaseEdit).EditValue = fEditValue
        End Sub
    End Class

    Partial Public Class BarStaticItem
        Inherits BarItem

        ''' <summary>
        ''' Ignored by this stub, so the label keeps its default alignment; DevExpress aligns the
        ''' static text by it.
        ''' </summary>
        Public Property TextAlignment As StringAlignment

        Friend Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    Partial Public Class BarHeaderItem
        Inherits BarItem

        Friend Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    Partial Public Class BarListItem
        Inherits BarItem
    End Class

    Partial Public Class BarButtonGroup
        Inherits BarItem

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        ''' <summary>
        ''' DevExpress lays a button group's items out side by side. Here the group shows as a
        ''' single drop-down button that lists them, because NewView gives a ToolStripDropDownButton
        ''' to any item with links that is not a BarButtonItem.
        ''' </summary>
        Friend Overrides Function DropDownLinks() As List(Of BarItemLink)
            Return ItemLinks.ToList()
        End Function
    End Class

    Partial Public Class RibbonGalleryBarItem
        Inherits BarItem
    End Class

    Partial Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Partial Public Class ListItemClickEventArgs
        Inherits EventArgs
    End Class

End Namespace
