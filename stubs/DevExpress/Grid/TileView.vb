' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the tile view, which shows each row as a tile built from its template elements.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Tile

    Partial Public Class TileView
        Inherits Base.ColumnView

        Public Property FocusBorderColor As Color
        Public Property ViewCaption As String
        Public ReadOnly Property Appearance As New TileViewAppearances
        Public ReadOnly Property ColumnSet As New TileViewColumnSet
        Public ReadOnly Property ContextButtonOptions As New ContextButtonOptions
        Public ReadOnly Property OptionsBehavior As New TileViewOptionsBehavior
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property OptionsView As New TileViewOptionsView

        ' Part 2: the elements each row's tile shows (an element shows its Column's value or its Text)
        Public ReadOnly Property TileTemplate As New DXCollection(Of TileViewItemElement)

        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler
    End Class

    ''' <summary>One tile of a TileView, as ItemCustomize sees it.</summary>
    Partial Public Class TileViewItem
        Public ReadOnly Property Elements As New DXCollection(Of TileViewItemElement)
    End Class

    Partial Public Class TileViewItemElement
        Public Property AnchorAlignment As AnchorAlignment
        Public Property AnchorElementIndex As Integer
        Public Property AnchorIndent As Integer
        Public Property AnchorOffset As Point
        Public Property Height As Integer
        Public Property ImageAlignment As XtraEditors.TileItemContentAlignment
        Public Property ImageScaleMode As XtraEditors.TileItemImageScaleMode
        Public Property ImageSize As Size
        Public Property ImageToTextAlignment As XtraEditors.TileControlImageToTextAlignment
        Public Property ImageToTextIndent As Integer
        Public Property MaxWidth As Integer
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public Property Text As String
        Public Property TextAlignment As XtraEditors.TileItemContentAlignment
        Public Property TextLocation As Point
        Public Property TextVisible As Boolean
        Public Property Width As Integer
        Public Property Column As XtraGrid.Columns.TileViewColumn
        Public Property Image As Image
        Public ReadOnly Property Appearance As New StateAppearances
    End Class

    Partial Public Class TileViewAppearances
        Public ReadOnly Property EmptySpace As New AppearanceObject
        Public ReadOnly Property GroupText As New AppearanceObject
        Public ReadOnly Property ItemHovered As New AppearanceObject
        Public ReadOnly Property ItemNormal As New AppearanceObject
        Public ReadOnly Property ItemSelected As New AppearanceObject
    End Class

    Partial Public Class TileViewColumnSet
        Public Property GroupColumn As XtraGrid.Columns.TileViewColumn
    End Class

    Partial Public Class TileViewOptionsBehavior
        Public Property AllowSmoothScrolling As Boolean
        Public Property EditingMode As TileViewEditingMode
    End Class

    Partial Public Class TileViewOptionsTiles
        Public Property AllowItemHover As Boolean
        Public Property AllowPressAnimation As Boolean = True
        Public Property ColumnCount As Integer
        Public Property HighlightFocusedTileOnGridLoad As Boolean
        Public Property HorizontalContentAlignment As HorzAlignment
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemBorderVisibility As XtraEditors.TileItemBorderVisibility
        Public Property ItemPadding As Padding
        Public Property ItemSize As Size
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation
        Public Property Padding As Padding
        Public Property RowCount As Integer
        Public Property ShowGroupText As Boolean = True
        Public Property VerticalContentAlignment As VertAlignment
    End Class

    Partial Public Class TileViewOptionsView
        Public Property AnimationType As Base.GridAnimationType
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
    End Class

End Namespace
