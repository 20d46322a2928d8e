' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (tiles): the tile control with its groups, tiles, frames and elements.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    ''' <summary>The tiles of the groups as buttons, group after group; tiles with frames show the next frame every few
    ''' seconds; clicking a tile raises its ItemClick.</summary>
    Partial Public Class TileControl
        Inherits Panel

        Private ReadOnly fTiles As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .AutoScroll = True}
        ''' <summary>
        ''' Every tile with two or more frames moves to its next frame on one shared 3.5-second
        ''' tick. Each frame's Interval and Animation are never read, unlike DevExpress, which times
        ''' each frame by its own Interval.
        ''' </summary>
        Private ReadOnly fFrames As New System.Windows.Forms.Timer With {.Interval = 3500}

        Public Sub New()
            Controls.Add(fTiles)
            Dim builder As New XtraBars.Deferred(Me, AddressOf Build, False)
            AddHandler fFrames.Tick, AddressOf NextFrames
        End Sub

        Public Property AllowItemHover As Boolean
        Public Property DragSize As Size
        Public Property HorizontalContentAlignment As HorzAlignment
        Public Property IndentBetweenGroups As Integer
        ''' <summary>
        ''' This and the alignment and highlighting options are stored only. No content animation,
        ''' hover effect or group highlight is drawn in this stub.
        ''' </summary>
        Public Property ItemContentAnimation As TileItemContentAnimationType
        Public Property MaxId As Integer
        Public Property RowCount As Integer
        Public Property VerticalContentAlignment As VertAlignment
        Public ReadOnly Property AppearanceGroupHighlighting As New TileGroupHighlightingAppearance
        Public ReadOnly Property AppearanceItem As New StateAppearances
        Public ReadOnly Property Groups As New DXCollection(Of TileGroup)

        Private Sub Build()
            XtraBars.Deferred.DisposeChildren(fTiles)
            For Each group In Groups
                Dim last As Button = Nothing
                For Each item In group.Items
                    last = New Button With {.Tag = item, .Size = If(item.ItemSize = TileItemSize.Wide, New Size(245, 120), New Size(120, 120)),
                                            .BackgroundImageLayout = ImageLayout.Stretch, .TextImageRelation = TextImageRelation.ImageAboveText,
                                            .FlatStyle = FlatStyle.Flat}
                    AddHandler last.Click, Sub() item.OnItemClick()
                    ShowFrame(last)
                    fTiles.Controls.Add(last)
                Next
                If last IsNot Nothing Then fTiles.SetFlowBreak(last, True)
            Next
            fFrames.Start()
        End Sub

        ' Shows the tile's elements, or those of its current frame.
        Private Shared Sub ShowFrame(tile As Button)
            Dim item = DirectCast(tile.Tag, TileItem)
            Dim elements As IEnumerable(Of TileItemElement) = item.Elements
            tile.BackColor = item.AppearanceItem.Normal.BackColor
            tile.BackgroundImage = item.BackgroundImage
            If item.Frames.Count > 0 Then
                Dim frame = item.Frames(item.FrameIndex Mod item.Frames.Count)
                elements = frame.Elements
                If frame.BackgroundImage IsNot Nothing Then tile.BackgroundImage = frame.BackgroundImage
                If Not frame.Appearance.BackColor.IsEmpty Then tile.BackColor = frame.Appearance.BackColor
            End If
            tile.Text = String.Join(vbLf, elements.Select(Function(e) e.Text))
            tile.Image = elements.Select(Function(e) e.Image).FirstOrDefault(Function(i) i IsNot Nothing)
        End Sub

        Private Sub NextFrames(sender As Object, e As EventArgs)
            For Each tile In fTiles.Controls.OfType(Of Button)()
                Dim item = DirectCast(tile.Tag, TileItem)
                If item.Frames.Count < 2 Then Continue For
                item.FrameIndex += 1
                ShowFrame(tile)
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then fFrames.Dispose()
            MyBase.Dispose(disposing)
        End Sub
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

        Friend FrameIndex As Integer

        Public Event ItemClick As TileItemEventHandler

        Friend Sub OnItemClick()
            RaiseEvent ItemClick(Me, New TileItemEventArgs())
        End Sub
    End Class

    Partial Public Class TileItemElement
        ''' <summary>
        ''' The element's alignment properties are never read. The stub joins the element texts as
        ''' lines and shows the first image above them, unlike DevExpress, which places each element
        ''' by these values.
        ''' </summary>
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
