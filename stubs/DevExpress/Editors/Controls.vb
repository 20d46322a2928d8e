' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (containers): labels, buttons, separators, panels, split containers, tabs, list boxes and the progress panel.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Partial Public Class LabelControl
        Inherits Label

        Private fAutoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Sub New()
            AutoSize = True
        End Sub

        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property AllowHtmlString As Boolean
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public Property ImageAlignToText As ImageAlignToText
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject

        ' The label is as large as its text (Vertical: as high, at its width) unless AutoSizeMode is None.
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return fAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                fAutoSizeMode = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim shown = If(AllowHtmlString, PlainText(Text), Text)
            If AutoSizeMode <> LabelAutoSizeMode.Vertical Then Return TextRenderer.MeasureText(shown, Font) + Padding.Size
            Dim lines = TextRenderer.MeasureText(shown, Font, New Size(Width - Padding.Horizontal, Integer.MaxValue), TextFormatFlags.WordBreak)
            Return New Size(Width, lines.Height + Padding.Vertical)
        End Function

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
        End Sub

        ' With AllowHtmlString the text's <br> break the line and its other tags are not shown.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not AllowHtmlString Then MyBase.OnPaint(e) : Return
            ' DevExpress turns tags such as <b>, <i> and <color> into formatting; this stub never
            ' formats, and draws the whole text in one font and in ForeColor.
            TextRenderer.DrawText(e.Graphics, PlainText(Text), Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub

        Friend Shared Function PlainText(html As String) As String
            Dim plain = html.Replace("<br>", vbCrLf).Replace("<br/>", vbCrLf).Replace("<BR>", vbCrLf)
            Return System.Text.RegularExpressions.Regex.Replace(plain, "<[^>]*>", "")
        End Function
    End Class

    Partial Public Class HyperlinkLabelControl
        Inherits LabelControl
    End Class

    Partial Public Class SimpleButton
        Inherits Button

        Public Property AllowFocus As Boolean
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property ButtonStyle As Controls.BorderStyles
        Public Property ImageLocation As ImageLocation
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property ImageToTextIndent As Integer
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        ''' <summary>
        ''' Never read here: the button keeps the plain WinForms look, whereas DevExpress paints it
        ''' in the skin that LookAndFeel selects.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
            If ImageToTextAlignment = ImageAlignToText.TopCenter Then TextImageRelation = TextImageRelation.ImageAboveText
            If ImageToTextAlignment = ImageAlignToText.LeftCenter OrElse ImageToTextAlignment = ImageAlignToText.LeftTop Then TextImageRelation = TextImageRelation.ImageBeforeText
            If ImageToTextAlignment = ImageAlignToText.RightCenter Then TextImageRelation = TextImageRelation.TextBeforeImage
        End Sub

        ' With AllowHtmlDraw the text shows as a LabelControl with AllowHtmlString shows it, on the button's own colour.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If AllowHtmlDraw <> DefaultBoolean.True Then MyBase.OnPaint(e) : Return
            e.Graphics.Clear(BackColor)
            If ButtonStyle <> XtraEditors.Controls.BorderStyles.NoBorder Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle)
            ' Unlike DevExpress, which applies tags such as <b> and <color> as formatting, this
            ' draws the stripped text in one font and colour, grey when disabled.
            TextRenderer.DrawText(e.Graphics, LabelControl.PlainText(Text), Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.WordBreak Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>A button with a drop-down arrow at its right: a click there shows DropDownControl (a popup menu or
    ''' container with ShowPopup(Point)), elsewhere it is a click of the button.</summary>
    Partial Public Class DropDownButton
        Inherits SimpleButton

        Private Const ArrowWidth As Integer = 16
        Private downOnArrow As Boolean

        Public Property DropDownArrowStyle As DropDownArrowStyle
        Public Property DropDownControl As Object
        Public Property MenuManager As Object

        Private ReadOnly Property HasArrow As Boolean
            Get
                Return DropDownControl IsNot Nothing AndAlso DropDownArrowStyle <> DropDownArrowStyle.Hide
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            downOnArrow = HasArrow AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not downOnArrow Then MyBase.OnClick(e) : Return
            downOnArrow = False
            Dim show = DropDownControl.GetType().GetMethod("ShowPopup", {GetType(Point)})
            If show IsNot Nothing Then show.Invoke(DropDownControl, {PointToScreen(New Point(0, Height))})
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not HasArrow Then Return
            Dim x = Width - ArrowWidth \ 2, y = Height \ 2
            e.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(x - 4, y - 2), New Point(x + 4, y - 2), New Point(x, y + 2)})
        End Sub
    End Class

    ''' <summary>A line across the control (LineColor, LineThickness, LineOrientation) inside its Padding.</summary>
    Partial Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Property AutoSizeMode As Boolean
        Public Property LineAlignment As Alignment
        Private fLineColor As Color

        Public Property LineColor As Color
            Get
                Return fLineColor
            End Get
            Set(value As Color)
                fLineColor = value
                Invalidate()
            End Set
        End Property

        Public Property LineOrientation As Orientation
        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle
        Public Property LineThickness As Integer = 1
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim area = New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical)
            Using pen As New Pen(If(LineColor.IsEmpty, SystemColors.ControlDark, LineColor), Math.Max(LineThickness, 1)) With {.DashStyle = LineStyle}
                If LineOrientation = Orientation.Horizontal Then
                    e.Graphics.DrawLine(pen, area.Left, area.Top + area.Height \ 2, area.Right, area.Top + area.Height \ 2)
                Else
                    e.Graphics.DrawLine(pen, area.Left + area.Width \ 2, area.Top, area.Left + area.Width \ 2, area.Bottom)
                End If
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The bars of its Text as Code 128 (ZXing.Net encodes it) over the text, inside its Padding.</summary>
    Partial Public Class BarCodeControl
        Inherits Control

        Public Property BorderStyle As Controls.BorderStyles
        ''' <summary>
        ''' Never read here: the bars are always Code 128, whereas a DevExpress BarCodeControl
        ''' encodes with whatever generator Symbology holds.
        ''' </summary>
        Public Property Symbology As XtraPrinting.BarCode.Code128Generator

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text = "" Then Return
            Dim modules = New ZXing.OneD.Code128Writer().encode(Text)
            Dim area = New Rectangle(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical - Font.Height)
            Dim w = area.Width / CSng(modules.Length)
            For i = 0 To modules.Length - 1
                If modules(i) Then e.Graphics.FillRectangle(Brushes.Black, area.Left + i * w, area.Top, w, area.Height)
            Next
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(area.Left, area.Bottom, area.Width, Font.Height), ForeColor, TextFormatFlags.HorizontalCenter)
        End Sub
    End Class

    Partial Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private fBorderStyle As Controls.BorderStyles

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As Controls.BorderStyles
            Get
                Return fBorderStyle
            End Get
            Set(value As Controls.BorderStyles)
                fBorderStyle = value
                MyBase.BorderStyle = If(value = XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Two panels side by side (Horizontal) or one above the other; SplitterPosition is the size of the fixed
    ''' panel (Panel1 unless FixedPanel is Panel2), as far as the control's size allows; PanelVisibility shows both or one.</summary>
    Partial Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize

        Private fPanelVisibility As SplitPanelVisibility
        Private applying As Boolean

        Public Shadows Property FixedPanel As SplitFixedPanel
        Public Property Horizontal As Boolean = True
        Public Property SplitterPosition As Integer

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return fPanelVisibility
            End Get
            Set(value As SplitPanelVisibility)
                fPanelVisibility = value
                Panel2Collapsed = value = SplitPanelVisibility.Panel1
            End Set
        End Property

        ' The designer adds the panels' controls before it sets the size and the split: their anchors count from the
        ' panels as these stand at EndInit.
        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
            Panel1.SuspendLayout()
            Panel2.SuspendLayout()
        End Sub

        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
            applying = True
            Orientation = If(Horizontal, Orientation.Vertical, Orientation.Horizontal)
            MyBase.FixedPanel = If(FixedPanel = SplitFixedPanel.Panel2, System.Windows.Forms.FixedPanel.Panel2, System.Windows.Forms.FixedPanel.Panel1)
            applying = False
            ApplySplit()
            Panel1.ResumeLayout(False)
            Panel2.ResumeLayout(False)
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            ApplySplit()
            MyBase.OnSizeChanged(e)
        End Sub

        Private Sub ApplySplit()
            Dim total = If(Horizontal, Width, Height) - SplitterWidth
            Dim first = If(FixedPanel = SplitFixedPanel.Panel2, total - SplitterPosition, SplitterPosition)
            applying = True
            If SplitterPosition > 0 AndAlso total > Panel1MinSize + Panel2MinSize Then SplitterDistance = Math.Max(Panel1MinSize, Math.Min(first, total - Panel2MinSize))
            applying = False
        End Sub

        ' A drag of the splitter sets the fixed panel's size.
        Private Sub Moved(sender As Object, e As SplitterEventArgs) Handles Me.SplitterMoved
            If Not applying Then SplitterPosition = If(FixedPanel = SplitFixedPanel.Panel2, If(Horizontal, Width, Height) - SplitterWidth - SplitterDistance, SplitterDistance)
        End Sub
    End Class

    Partial Public Class XtraScrollableControl
        Inherits Panel

        Public Sub New()
            AutoScroll = True
        End Sub
    End Class

    Partial Public Class StyleController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list box; with ContextButtons each item shows a button at its right whose click selects the item and
    ''' raises ContextButtonClick.</summary>
    Partial Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private Const ContextWidth As Integer = 20

        Public Property AllowHtmlDraw As DefaultBoolean
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public Property HotTrackItems As Boolean
        Public Property HtmlImages As Object
        Public Property IncrementalSearch As Boolean
        Public Property ShowFocusRect As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ContextButtonOptions As New ContextButtonOptions
        Public ReadOnly Property ContextButtons As New DXCollection(Of SimpleContextButton)

        Public Event ContextButtonClick As ContextItemClickEventHandler

        ' Without a data source the selected value is the selected item.
        Public Shadows ReadOnly Property SelectedValue As Object
            Get
                Return If(DataSource Is Nothing, SelectedItem, MyBase.SelectedValue)
            End Get
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
            If ContextButtons.Count > 0 Then DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            ' Mono's ListBox calls this in every draw mode; its base has drawn a Normal item.
            If e.Index < 0 OrElse DrawMode = DrawMode.Normal Then Return
            e.DrawBackground()
            TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            Dim button = New Rectangle(e.Bounds.Right - ContextWidth, e.Bounds.Top, ContextWidth, e.Bounds.Height)
            Dim glyph = ContextButtons(0).Glyph
            If glyph IsNot Nothing Then
                e.Graphics.DrawImage(glyph, button.Left + (button.Width - glyph.Width) \ 2, button.Top + (button.Height - glyph.Height) \ 2)
            Else
                TextRenderer.DrawText(e.Graphics, "x", e.Font, button, e.ForeColor)
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim index = IndexFromPoint(e.Location)
            If ContextButtons.Count = 0 OrElse index < 0 OrElse e.X < ClientSize.Width - ContextWidth Then Return
            SelectedIndex = index
            RaiseEvent ContextButtonClick(Me, New ContextItemClickEventArgs With {.DataItem = index})
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A checked list of CheckedListBoxItem; an item's CheckState is its check in the box.</summary>
    Partial Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub New()
            Items = New CheckedItems(Me)
            CheckOnClick = True
        End Sub

        Public Shadows ReadOnly Property Items As CheckedItems

        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            MyBase.OnItemCheck(e)
            Items(e.Index).TakeCheckState(e.NewValue)
        End Sub

        ''' <summary>The items, also listed in the box.</summary>
        Partial Public Class CheckedItems
            Inherits DXCollection(Of Controls.CheckedListBoxItem)

            Private ReadOnly box As CheckedListBoxControl

            Friend Sub New(box As CheckedListBoxControl)
                Me.box = box
            End Sub

            Protected Overrides Sub InsertItem(index As Integer, item As Controls.CheckedListBoxItem)
                MyBase.InsertItem(index, item)
                box.BaseItems.Insert(index, item)
                item.Owner = box
                box.SetItemCheckState(index, item.CheckState)
            End Sub

            Protected Overrides Sub RemoveItem(index As Integer)
                box.BaseItems.RemoveAt(index)
                MyBase.RemoveItem(index)
            End Sub

            Protected Overrides Sub ClearItems()
                box.BaseItems.Clear()
                MyBase.ClearItems()
            End Sub
        End Class

        Private ReadOnly Property BaseItems As CheckedListBox.ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum Alignment
        Center
    End Enum

    Public Enum DropDownArrowStyle
        Show
        Hide
    End Enum

    <Flags>
    Public Enum FilterDateType
        None = 0
        Today = 1
        Yesterday = 2
    End Enum

    Public Enum FindMode
        Always
    End Enum

    Public Enum FormBorderEffect
        Glow
    End Enum

    Public Enum ImageAlignToText
        LeftCenter
        LeftTop
        RightCenter
        TopCenter
    End Enum

    Public Enum ImageLocation
        MiddleCenter
        MiddleLeft
        MiddleRight
        TopCenter
    End Enum

    Public Enum LabelAutoSizeMode
        None
        Vertical
        Horizontal
        [Default]
    End Enum

    Public Enum RadioGroupItemsLayout
        Flow
    End Enum

    Public Enum ScrollUIMode
        Touch
    End Enum

    Public Enum SplitFixedPanel
        Panel1
        Panel2
    End Enum

    Public Enum SplitPanelVisibility
        Both
        Panel1
    End Enum

End Namespace

Namespace DevExpress.XtraTab

    Partial Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class XtraTabPage
        Inherits TabPage
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    ''' <summary>A wait indicator: its caption and description over a moving bar.</summary>
    Partial Public Class ProgressPanel
        Inherits Control

        Private ReadOnly bar As New ProgressBar With {.Style = ProgressBarStyle.Marquee, .Dock = DockStyle.Bottom, .Height = 10}

        Public Sub New()
            Controls.Add(bar)
        End Sub

        ''' <summary>
        ''' This property, LineAnimationElementHeight and WaitAnimationType are never read: the
        ''' panel always shows a marquee ProgressBar docked at its bottom, whereas DevExpress draws
        ''' the animation that WaitAnimationType picks.
        ''' </summary>
        Public Property BarAnimationElementThickness As Integer
        Public Property Caption As String = "Please Wait"
        Public Property Description As String = "Loading ..."
        Public Property LineAnimationElementHeight As Integer
        Public Property ShowCaption As Boolean = True
        Public Property ShowDescription As Boolean = True
        Public Property WaitAnimationType As Utils.Animation.WaitingAnimatorType
        Public ReadOnly Property Appearance As New AppearanceObject

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim lines = {If(ShowCaption, Caption, ""), If(ShowDescription, Description, "")}.Where(Function(line) line <> "")
            TextRenderer.DrawText(e.Graphics, String.Join(vbCrLf, lines), Font, New Rectangle(0, 0, Width, Height - bar.Height), ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
