' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (bars): bar items (buttons, sub menus, check, edit and static items) and their click event.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Partial Public Class BarItem
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.Caption = caption
            manager.Items.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowHtmlText As DefaultBoolean
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public Property SuperTip As SuperToolTip
        Public Property Visibility As BarItemVisibility
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New StateAppearances
        Public ReadOnly Property ItemInMenuAppearance As New StateAppearances

        ' Part 3: raised when the user clicks one of the item's links
        Public Event ItemClick As ItemClickEventHandler
    End Class

    Partial Public Class BarItemImageOptions
        Public Property AllowStubGlyph As DefaultBoolean
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
    End Class

    Partial Public Class BarButtonItem
        Inherits BarItem

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public Property ActAsDropDown As Boolean
        Public Property AllowStubGlyph As DefaultBoolean
        Public Property ButtonStyle As BarButtonStyle
        Public Property Description As String
        Public Property DropDownControl As PopupMenu
        Public Property ItemClickFireMode As BarItemEventFireMode
    End Class

    Partial Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            MyBase.New(manager, caption)
        End Sub

        Public ReadOnly Property LinksPersistInfo As New DXCollection(Of LinkPersistInfo)

        Public Event ItemPress As ItemClickEventHandler

        Public Sub AddItem(item As BarItem)
            ' Part 3: add a link to the item to this sub menu
        End Sub

        Public Sub AddItems(items As BarItem())
            For Each item In items
                AddItem(item)
            Next
        End Sub
    End Class

    Partial Public Class BarCheckItem
        Inherits BarItem

        Public Property CheckBoxVisibility As CheckBoxVisibility

        ' Part 3: clicking the item toggles Checked and raises CheckedChanged
        Public Property Checked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler
    End Class

    Partial Public Class BarEditItem
        Inherits BarItem

        Public Property CaptionAlignment As HorzAlignment
        Public Property EditWidth As Integer

        ' Part 3: the item shows an editor made from Edit; EditValue is its value, raising EditValueChanged when it changes
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property EditValue As Object

        Public Event EditValueChanged As EventHandler
    End Class

    Partial Public Class BarStaticItem
        Inherits BarItem

        Public Property TextAlignment As StringAlignment
    End Class

    Partial Public Class BarHeaderItem
        Inherits BarItem
    End Class

    Partial Public Class BarListItem
        Inherits BarItem
    End Class

    Partial Public Class BarButtonGroup
        Inherits BarItem

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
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
