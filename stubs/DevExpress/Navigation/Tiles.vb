' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (tiles): the tile control with its groups, tiles, frames and elements.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Partial Public Class TileControl
        Inherits Panel

        Public Property AllowItemHover As Boolean
        Public Property DragSize As Size
        Public Property HorizontalContentAlignment As HorzAlignment
        Public Property IndentBetweenGroups As Integer
        Public Property ItemContentAnimation As TileItemContentAnimationType
        Public Property MaxId As Integer
        Public Property RowCount As Integer
        Public Property VerticalContentAlignment As VertAlignment

        ' Part 3: the control shows Groups of tiles; clicking a tile raises its ItemClick
        Public ReadOnly Property AppearanceGroupHighlighting As New TileGroupHighlightingAppearance
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public ReadOnly Property Groups As New DXCollection(Of TileGroup)
    End Class

    Partial Public Class TileGroupHighlightingAppearance
        Public Property HoveredMaskColor As Color
        Public Property MaskColor As Color
    End Class

    Partial Public Class TileGroup
        Inherits Component

        Public Property Name As String
        Public Property Tag As String
        Public Property Text As String
        Public ReadOnly Property Items As New DXCollection(Of TileItem)
    End Class

    Partial Public Class TileItem
        Inherits Component

        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property BackgroundImage As Image
        Public Property BackgroundImageScaleMode As TileItemImageScaleMode
        Public Property Id As Integer
        Public Property ItemSize As TileItemSize
        Public Property Name As String
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public ReadOnly Property Elements As New DXCollection(Of TileItemElement)
        Public ReadOnly Property Frames As New DXCollection(Of TileItemFrame)

        Public Event ItemClick As TileItemEventHandler
    End Class

    Partial Public Class TileItemElement
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageToTextAlignment As TileControlImageToTextAlignment
        Public Property Text As String
        Public Property TextAlignment As TileItemContentAlignment
        Public Property Image As Image
        Public ReadOnly Property Appearance As New StateAppearances
    End Class

    Partial Public Class TileItemFrame
        Public Property Animation As TileItemContentAnimationType
        Public Property Interval As Integer
        Public Property Image As Image
        Public Property BackgroundImage As Image
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Elements As New DXCollection(Of TileItemElement)
    End Class

    Partial Public Class TileItemEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub TileItemEventHandler(sender As Object, e As TileItemEventArgs)

    Public Enum TileControlImageToTextAlignment
        Left
        Right
        Top
    End Enum

    Public Enum TileItemBorderVisibility
        Always
    End Enum

    Public Enum TileItemContentAlignment
        MiddleCenter
        MiddleLeft
        MiddleRight
        TopLeft
        TopRight
        BottomLeft
        BottomRight
        Manual
    End Enum

    Public Enum TileItemContentAnimationType
        Fade
        ScrollTop
        SegmentedFade
        RandomSegmentedFade
    End Enum

    Public Enum TileItemImageScaleMode
        Squeeze
    End Enum

    Public Enum TileItemSize
        Small
        Wide
    End Enum

End Namespace
