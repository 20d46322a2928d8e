' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the tile view, which shows each row as a tile built from its template elements, in a scrolling
' panel of tiles (grouped by ColumnSet.GroupColumn); a click focuses the tile's row and raises ItemPress and ItemClick.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Tile

    Partial Public Class TileView
        Inherits Base.ColumnView

        Private fPanel As TilesPanel

        Public Property FocusBorderColor As Color
        Public Property ViewCaption As String
        Public ReadOnly Property Appearance As New TileViewAppearances
        Public ReadOnly Property ColumnSet As New TileViewColumnSet
        Public ReadOnly Property ContextButtonOptions As New ContextButtonOptions
        Public ReadOnly Property OptionsBehavior As New TileViewOptionsBehavior
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property OptionsView As New TileViewOptionsView

        ' The elements each row's tile shows (an element shows its Column's value or its Text).
        Public ReadOnly Property TileTemplate As New DXCollection(Of TileViewItemElement)

        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemPress As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler

        Friend Overrides Function ViewControl() As Control
            If fPanel Is Nothing Then fPanel = New TilesPanel(Me)
            Return fPanel
        End Function

        Friend Overrides Sub RefreshView()
            fPanel?.LayoutTiles()
        End Sub

        ' The tiles come ordered by their group column first.
        Friend Overrides Function SortColumns() As List(Of Columns.GridColumn)
            Dim sorted = MyBase.SortColumns()
            If ColumnSet.GroupColumn IsNot Nothing AndAlso Not sorted.Contains(ColumnSet.GroupColumn) Then sorted.Insert(0, ColumnSet.GroupColumn)
            Return sorted
        End Function

        ''' <summary>The tile of a row: copies of the template's elements, each with its column's text, as ItemCustomize
        ''' leaves them.</summary>
        Friend Function MakeItem(rowHandle As Integer) As TileViewItem
            Dim item As New TileViewItem()
            For Each template In TileTemplate
                Dim element = template.Copy()
                If template.Column IsNot Nothing Then
                    Dim value = GetRowCellValue(rowHandle, template.Column)
                    element.Text = GetRowCellDisplayText(rowHandle, template.Column)
                    If TypeOf value Is Byte() OrElse TypeOf value Is Image Then element.Image = Grid.GridViewPanel.ToImage(value)
                End If
                item.Elements.Add(element)
            Next
            RaiseEvent ItemCustomize(Me, New TileViewItemCustomizeEventArgs(rowHandle, item))
            Return item
        End Function

        Friend Sub PressItem(rowHandle As Integer, item As TileViewItem)
            FocusedRowHandle = rowHandle
            Dim e As New TileViewItemClickEventArgs(item)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    ''' <summary>One tile of a TileView, as ItemCustomize sees it.</summary>
    Partial Public Class TileViewItem
        Public ReadOnly Property Elements As New DXCollection(Of TileViewItemElement)
    End Class

    Partial Public Class TileViewItemElement
        ''' <summary>A copy with its own appearance (what one tile may change).</summary>
        Friend Function Copy() As TileViewItemElement
            Dim result = CType(MemberwiseClone(), TileViewItemElement)
            result._Appearance = New StateAppearances()
            For Each pair In {({Appearance.Normal, result.Appearance.Normal}), ({Appearance.Hovered, result.Appearance.Hovered})}
                pair(1).BackColor = pair(0).BackColor
                pair(1).ForeColor = pair(0).ForeColor
                pair(1).Font = pair(0).Font
                pair(1).FontSizeDelta = pair(0).FontSizeDelta
                pair(1).FontStyleDelta = pair(0).FontStyleDelta
            Next
            Return result
        End Function

        ''' <summary>
        ''' This stub only stores the anchor, stretch, size and text-location properties. PaintTile
        ''' stacks each element's text down from the tile's top, and only AnchorAlignment Far or
        ''' Right moves it to the right side, whereas DevExpress places template elements by these
        ''' properties.
        ''' </summary>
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
        ''' <summary>
        ''' This stub only stores AllowItemHover and AllowPressAnimation and paints no hover state
        ''' or press animation, unlike DevExpress, where these options turn them on.
        ''' </summary>
        Public Property AllowItemHover As Boolean
        Public Property AllowPressAnimation As Boolean = True
        ''' <summary>
        ''' This stub only stores ColumnCount, RowCount, LayoutMode, Orientation, Padding and
        ''' ItemPadding, and TilesPanel never reads them. It always wraps tiles into rows at the
        ''' panel's width, whereas in DevExpress these options shape the tile layout.
        ''' </summary>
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

    ''' <summary>The tiles of a TileView: laid out in rows across the panel's width, a caption above each group.</summary>
    Friend Class TilesPanel
        Inherits ScrollableControl

        Private ReadOnly fView As TileView
        Private ReadOnly fTiles As New List(Of KeyValuePair(Of Integer, Rectangle))   ' row handle, bounds (without scrolling)
        Private ReadOnly fCaptions As New List(Of KeyValuePair(Of String, Rectangle))

        Public Sub New(view As TileView)
            fView = view
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Private Function TileSize() As Size
            Dim size = fView.OptionsTiles.ItemSize
            Return If(size.IsEmpty, New Size(220, 70), size)
        End Function

        Public Sub LayoutTiles()
            If IsDisposed Then Return
            fTiles.Clear()
            fCaptions.Clear()
            Dim size = TileSize(), gap = Math.Max(fView.OptionsTiles.IndentBetweenItems, 8)
            Dim x = gap, y = gap, lastGroup As String = Nothing
            Dim groupColumn = fView.ColumnSet.GroupColumn
            For h = 0 To fView.DataRowCount - 1
                If groupColumn IsNot Nothing AndAlso fView.OptionsTiles.ShowGroupText Then
                    Dim group = fView.GetRowCellDisplayText(h, groupColumn)
                    If group <> lastGroup Then
                        If x > gap Then y += size.Height + gap
                        If lastGroup IsNot Nothing Then y += fView.OptionsTiles.IndentBetweenGroups
                        fCaptions.Add(New KeyValuePair(Of String, Rectangle)(group, New Rectangle(gap, y, Math.Max(ClientSize.Width - 2 * gap, size.Width), 22)))
                        x = gap
                        y += 24
                        lastGroup = group
                    End If
                End If
                If x > gap AndAlso x + size.Width > ClientSize.Width Then
                    x = gap
                    y += size.Height + gap
                End If
                fTiles.Add(New KeyValuePair(Of Integer, Rectangle)(h, New Rectangle(x, y, size.Width, size.Height)))
                x += size.Width + gap
            Next
            AutoScrollMinSize = New Size(0, If(fTiles.Count = 0, 0, y + size.Height + gap))
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutTiles()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each caption In fCaptions
                TextRenderer.DrawText(g, caption.Key, If(fView.Appearance.GroupText.Font, New Font(Font, FontStyle.Bold)), caption.Value, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            Next
            Dim visible = New Rectangle(-AutoScrollPosition.X, -AutoScrollPosition.Y, ClientSize.Width, ClientSize.Height)
            For Each entry In fTiles
                If entry.Value.IntersectsWith(visible) Then PaintTile(g, entry.Key, entry.Value)
            Next
        End Sub

        Private Sub PaintTile(g As Graphics, handle As Integer, bounds As Rectangle)
            Dim focused = handle = fView.FocusedRowHandle
            Dim back = If(focused AndAlso Not fView.Appearance.ItemSelected.BackColor.IsEmpty, fView.Appearance.ItemSelected.BackColor,
                          If(fView.Appearance.ItemNormal.BackColor.IsEmpty, Color.FromArgb(245, 245, 245), fView.Appearance.ItemNormal.BackColor))
            Using brush As New SolidBrush(back)
                g.FillRectangle(brush, bounds)
            End Using
            Using pen As New Pen(If(focused, If(fView.FocusBorderColor.IsEmpty, SystemColors.Highlight, fView.FocusBorderColor), Color.LightGray), If(focused, 2, 1))
                g.DrawRectangle(pen, bounds)
            End Using
            Dim item = fView.MakeItem(handle)
            Dim y = bounds.Y + 6
            For Each element In item.Elements
                If element.Image IsNot Nothing Then
                    Dim size = If(element.ImageSize.IsEmpty, New Size(48, 48), element.ImageSize)
                    size = New Size(Math.Min(size.Width, bounds.Width - 8), Math.Min(size.Height, bounds.Height - 8))
                    Dim left = If(element.ImageAlignment = XtraEditors.TileItemContentAlignment.MiddleRight OrElse element.ImageAlignment = XtraEditors.TileItemContentAlignment.TopRight OrElse
                                  element.ImageAlignment = XtraEditors.TileItemContentAlignment.BottomRight, bounds.Right - size.Width - 4, bounds.X + 4)
                    g.DrawImage(element.Image, New Rectangle(left, bounds.Y + (bounds.Height - size.Height) \ 2, size.Width, size.Height))
                End If
                If element.TextVisible = False AndAlso element.Column IsNot Nothing AndAlso element.Image IsNot Nothing Then Continue For
                If String.IsNullOrEmpty(element.Text) Then Continue For
                Dim normal = element.Appearance.Normal
                Dim textFont = If(normal.Font, Font)
                If normal.FontStyleDelta <> FontStyle.Regular Then textFont = New Font(textFont, textFont.Style Or normal.FontStyleDelta)
                Dim height = TextRenderer.MeasureText(element.Text, textFont).Height
                Dim flags = TextFormatFlags.EndEllipsis Or If(element.AnchorAlignment = AnchorAlignment.Far OrElse element.AnchorAlignment = AnchorAlignment.Right,
                                                              TextFormatFlags.Right, TextFormatFlags.Left)
                TextRenderer.DrawText(g, element.Text, textFont, New Rectangle(bounds.X + 6, y, bounds.Width - 12, height),
                                      If(normal.ForeColor.IsEmpty, ForeColor, normal.ForeColor), flags)
                y += height
            Next
        End Sub

        Private Function TileAt(location As Point) As Integer
            Dim p As New Point(location.X - AutoScrollPosition.X, location.Y - AutoScrollPosition.Y)
            For Each entry In fTiles
                If entry.Value.Contains(p) Then Return entry.Key
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Focus()
            Dim handle = TileAt(e.Location)
            If handle >= 0 Then fView.PressItem(handle, fView.MakeItem(handle))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            fView.RaiseDoubleClick(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            fView.RaiseMouseDown(e)
        End Sub
    End Class

End Namespace
