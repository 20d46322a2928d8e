' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (ribbon): the ribbon form and control, pages, page categories, page groups, status bar and radial menu.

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

        Public Property ColorScheme As RibbonControlColorScheme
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
        Public ReadOnly Property PageCategories As New DXCollection(Of RibbonPageCategory)
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection
        Public ReadOnly Property Pages As New DXCollection(Of RibbonPage)
        Public ReadOnly Property RepositoryItems As New DXCollection(Of XtraEditors.Repository.RepositoryItem)

        ' Part 3: the ribbon shows Pages, and the pages of PageCategories (as they are added and removed at run time),
        ' each as a tab whose groups show their item links; setting SelectedPage selects the tab
        Public Property SelectedPage As RibbonPage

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

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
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
        Public ReadOnly Property Groups As New DXCollection(Of RibbonPageGroup)
    End Class

    Partial Public Class RibbonPageCategory
        Inherits Component

        Private fCollection As DXCollection(Of RibbonPageCategory)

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
        Public Property Visible As Boolean = True
        Public ReadOnly Property Pages As New DXCollection(Of RibbonPage)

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
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Event CaptionButtonClick As RibbonPageGroupEventHandler
    End Class

    Partial Public Class RibbonPageGroupEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub RibbonPageGroupEventHandler(sender As Object, e As RibbonPageGroupEventArgs)

    Partial Public Class RibbonStatusBar
        Inherits StatusStrip

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Partial Public Class RadialMenu
        Inherits PopupMenu

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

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
