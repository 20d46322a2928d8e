' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (charts): the chart control with its series, points, views, legend and diagram.
' The chart is painted with GDI+ (Mono's System.Windows.Forms.DataVisualization is an unimplemented shell).

Imports DevExpress.Utils

Namespace DevExpress.XtraCharts

    ''' <summary>Draws its first series as its View says (pie, doughnut, side-by-side bars; SeriesTemplate.View when
    ''' the series has none), with labels and a legend, and redraws when points are added or cleared.</summary>
    Partial Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' These three are only stored. No animation or crosshair runs, and every series takes
        ''' ChartPainter's fixed eight-colour Palette, whereas DevExpress picks colours by palette
        ''' name.
        ''' </summary>
        Public Property AnimationStartMode As ChartAnimationMode
        Public Property CrosshairEnabled As DefaultBoolean
        Public Property PaletteName As String
        Public Property Diagram As XYDiagram
        Public ReadOnly Property BorderOptions As New ChartBorderOptions
        Public ReadOnly Property Legend As New ChartLegend
        Public ReadOnly Property SeriesTemplate As New Series
        Public ReadOnly Property Series As New SeriesCollection With {.Chart = Me}

        ' The designers set the series as an array.
        Public Property SeriesSerializable As Series()
            Get
                Return Series.ToArray()
            End Get
            Set(value As Series())
                Series.Clear()
                Series.AddRange(value)
            End Set
        End Property

        ' The designers clear the bindings by setting Nothing.
        Public Shadows Property DataBindings As ControlBindingsCollection
            Get
                Return MyBase.DataBindings
            End Get
            Set(value As ControlBindingsCollection)
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            ' The legend is always laid out in one row along the bottom, from the left, with no
            ' back colour or border. Legend's alignment, direction, BackColor and Border are not
            ' read, whereas DevExpress places and styles the legend as set.
            ChartPainter.Draw(e.Graphics, ClientRectangle, Series, SeriesTemplate.View, Diagram IsNot Nothing AndAlso Diagram.Rotated, Legend.Visibility <> DefaultBoolean.False, Font)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The series of a chart: a change redraws the chart.</summary>
    Partial Public Class SeriesCollection
        Inherits DXCollection(Of Series)

        Friend Chart As Control

        ''' <summary>
        ''' Only insertion redraws the chart. Removing or clearing series leaves the chart as
        ''' painted until its next repaint and keeps the series' Chart link, whereas DevExpress
        ''' refreshes on any change.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            item.Chart = Chart
            Chart?.Invalidate()
        End Sub
    End Class

    ''' <summary>The points of a series: a change redraws the series' chart.</summary>
    Partial Public Class SeriesPointCollection
        Inherits DXCollection(Of SeriesPoint)

        Friend Owner As Series

        ''' <summary>
        ''' Adding and clearing points redraw the chart; removing a single point does not, unlike
        ''' DevExpress, where any change to the points refreshes the chart.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As SeriesPoint)
            MyBase.InsertItem(index, item)
            Owner.Chart?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Chart?.Invalidate()
        End Sub
    End Class

    ''' <summary>Paints series with GDI+ into a rectangle.</summary>
    Friend Module ChartPainter
        Private ReadOnly Palette As Color() = {Color.FromArgb(91, 155, 213), Color.FromArgb(237, 125, 49), Color.FromArgb(165, 165, 165), Color.FromArgb(255, 192, 0),
            Color.FromArgb(68, 114, 196), Color.FromArgb(112, 173, 71), Color.FromArgb(38, 68, 120), Color.FromArgb(158, 72, 14)}

        Sub Draw(g As Graphics, bounds As Rectangle, series As IList(Of Series), templateView As SeriesViewBase, rotated As Boolean, legend As Boolean, font As Font)
            If series.Count = 0 Then Return
            Dim s = series(0)
            Dim view = If(s.View, templateView)
            Dim points = s.Points.Select(Function(p) Tuple.Create(Convert.ToString(p.Argument), Value(p))).ToList()
            Dim area = Rectangle.Inflate(bounds, -8, -8)
            Dim perPoint = TypeOf view Is PieSeriesView OrElse (TypeOf view Is SideBySideBarSeriesView AndAlso CType(view, SideBySideBarSeriesView).ColorEach)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            If legend AndAlso points.Count > 0 Then
                Dim rowHeight = CInt(font.GetHeight(g)) + 4
                area.Height -= rowHeight
                Dim x = area.Left
                For i = 0 To If(perPoint, points.Count - 1, 0)
                    Dim text = If(perPoint, points(i).Item1, s.Name)
                    Using br As New SolidBrush(Palette(i Mod Palette.Length)) : g.FillRectangle(br, x, area.Bottom + 4, rowHeight - 6, rowHeight - 6) : End Using
                    g.DrawString(text, font, Brushes.Black, x + rowHeight - 2, area.Bottom + 2)
                    x += rowHeight + CInt(g.MeasureString(text, font).Width) + 8
                Next
            End If
            If points.Count = 0 OrElse area.Width <= 0 OrElse area.Height <= 0 Then Return
            If TypeOf view Is PieSeriesView Then
                DrawPie(g, area, s, points, TypeOf view Is DoughnutSeriesView, font)
            Else
                DrawBars(g, area, s, points, perPoint, rotated, font)
            End If
        End Sub

        Private Function Value(p As SeriesPoint) As Double
            If p.Values Is Nothing OrElse p.Values.Length = 0 Then Return 0
            Dim v = p.Values(0)
            Return If(v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v), 0, Convert.ToDouble(v))
        End Function

        ' A point's label: the series label's TextPattern ({A} argument, {V} or {V:format} value), the argument
        ' first when the PointView asks for it.
        Private Function LabelText(s As Series, argument As String, value As Double) As String
            ' TextPattern is read only from a PieSeriesLabel; other label types get "{V}". Only
            ' {A} and {V} are replaced, so DevExpress placeholders such as {VP} for percent or {S}
            ' for series name stay in the label as literal text.
            Dim pattern = If(TryCast(s.Label, PieSeriesLabel)?.TextPattern, "{V}")
            If s.Label IsNot Nothing AndAlso s.Label.PointOptions.PointView = PointView.ArgumentAndValues AndAlso Not pattern.Contains("{A}") Then pattern = "{A}: " & pattern
            Return Text.RegularExpressions.Regex.Replace(pattern.Replace("{A}", argument), "\{V(?::([^}]*))?\}", Function(m) value.ToString(If(m.Groups(1).Success, m.Groups(1).Value, "G")))
        End Function

        Private Sub DrawPie(g As Graphics, area As Rectangle, s As Series, points As List(Of Tuple(Of String, Double)), doughnut As Boolean, font As Font)
            Dim size = Math.Min(area.Width, area.Height)
            Dim pie As New Rectangle(area.Left + (area.Width - size) \ 2, area.Top + (area.Height - size) \ 2, size, size)
            Dim total = points.Sum(Function(p) Math.Abs(p.Item2))
            If total = 0 Then Return
            Dim angle As Single = -90
            For i = 0 To points.Count - 1
                Dim sweep = CSng(360 * Math.Abs(points(i).Item2) / total)
                Using br As New SolidBrush(Palette(i Mod Palette.Length)) : g.FillPie(br, pie, angle, sweep) : End Using
                angle += sweep
            Next
            If doughnut Then
                Using br As New SolidBrush(Color.White) : g.FillEllipse(br, Rectangle.Inflate(pie, -size \ 4, -size \ 4)) : End Using
            End If
            angle = -90
            For i = 0 To points.Count - 1
                Dim sweep = CSng(360 * Math.Abs(points(i).Item2) / total)
                If sweep > 0 Then
                    Dim middle = (angle + sweep / 2) * Math.PI / 180, radius = size * If(doughnut, 0.375, 0.3)
                    ' Labels are drawn whatever LabelsVisibility says, and always inside the pie.
                    ' At size 200 they sit 60 from the centre, or 75 in a doughnut, midway between
                    ' its hole (radius 50) and its edge (100). DevExpress's TwoColumns position
                    ' instead sets them in columns beside the pie, with lines as LineVisibility
                    ' says.
                    Dim text = LabelText(s, points(i).Item1, points(i).Item2), measure = g.MeasureString(text, font)
                    g.DrawString(text, font, Brushes.Black, CSng(pie.Left + size / 2 + radius * Math.Cos(middle) - measure.Width / 2), CSng(pie.Top + size / 2 + radius * Math.Sin(middle) - measure.Height / 2))
                End If
                angle += sweep
            Next
        End Sub

        Private Sub DrawBars(g As Graphics, area As Rectangle, s As Series, points As List(Of Tuple(Of String, Double)), perPoint As Boolean, rotated As Boolean, font As Font)
            Dim max = Math.Max(points.Max(Function(p) p.Item2), 0), min = Math.Min(points.Min(Function(p) p.Item2), 0)
            If max = min Then max = min + 1
            Dim gap = CInt(font.GetHeight(g)) + 4
            Dim plot = If(rotated, New Rectangle(area.Left + area.Width \ 4, area.Top, area.Width - area.Width \ 4, area.Height),
                                   New Rectangle(area.Left, area.Top + gap, area.Width, area.Height - 2 * gap))
            Dim slot = CSng(If(rotated, plot.Height, plot.Width) / points.Count)
            Dim length = CSng(If(rotated, plot.Width, plot.Height))
            Dim zero = CSng(length * (0 - min) / (max - min))
            For i = 0 To points.Count - 1
                Dim v = CSng(length * (points(i).Item2 - min) / (max - min))
                Dim text = LabelText(s, points(i).Item1, points(i).Item2)
                Dim bar As RectangleF
                If rotated Then
                    bar = New RectangleF(plot.Left + Math.Min(zero, v), plot.Top + i * slot + slot * 0.15F, Math.Abs(v - zero), slot * 0.7F)
                    g.DrawString(points(i).Item1, font, Brushes.Black, New RectangleF(area.Left, bar.Top, area.Width \ 4, bar.Height), New StringFormat() With {.LineAlignment = StringAlignment.Center})
                    g.DrawString(text, font, Brushes.Black, bar.Left + 2, bar.Top + (bar.Height - font.GetHeight(g)) / 2)
                Else
                    bar = New RectangleF(plot.Left + i * slot + slot * 0.15F, plot.Bottom - Math.Max(zero, v), slot * 0.7F, Math.Abs(v - zero))
                    Using f As New StringFormat() With {.Alignment = StringAlignment.Center}
                        g.DrawString(points(i).Item1, font, Brushes.Black, New RectangleF(bar.Left - slot * 0.15F, plot.Bottom + 2, slot, gap), f)
                        g.DrawString(text, font, Brushes.Black, New RectangleF(bar.Left - slot * 0.15F, bar.Top - gap, slot, gap), f)
                    End Using
                End If
                ' Bars are filled solid from the palette. FillStyle's Hatch mode and the view's
                ' Animation are not read, unlike DevExpress.
                Using br As New SolidBrush(Palette(If(perPoint, i, 0) Mod Palette.Length)) : g.FillRectangle(br, bar) : End Using
            Next
            ' The only axis drawn is a grey line at zero. Axis visibility, grid lines and
            ' DefaultPane settings are not read, whereas DevExpress draws axes and grid lines as
            ' set.
            If rotated Then g.DrawLine(Pens.Gray, plot.Left + zero, plot.Top, plot.Left + zero, plot.Bottom) Else g.DrawLine(Pens.Gray, plot.Left, plot.Bottom - zero, plot.Right, plot.Bottom - zero)
        End Sub
    End Module

    Partial Public Class ChartLegend
        Public Property AlignmentHorizontal As LegendAlignmentHorizontal
        Public Property AlignmentVertical As LegendAlignmentVertical
        Public Property BackColor As Color
        Public Property Direction As LegendDirection
        Public Property Name As String = ""
        Public Property Visibility As DefaultBoolean
        Public ReadOnly Property Border As New ChartBorderOptions
    End Class

    Partial Public Class ChartBorderOptions
        Public Property Visibility As DefaultBoolean
    End Class

    Partial Public Class Series
        Implements ISupportInitialize

        Friend Chart As Control

        Public Property Name As String = ""
        Public Property Label As SeriesLabelBase
        Public Property LabelsVisibility As DefaultBoolean
        Public Property View As SeriesViewBase
        Public ReadOnly Property Points As New SeriesPointCollection With {.Owner = Me}

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class SeriesPoint
        Public Sub New(argument As Object, ParamArray values As Object())
            Me.Argument = argument
            Me.Values = values
        End Sub

        ''' <summary>
        ''' The id is dropped here; DevExpress keeps it as the point's SeriesPointID.
        ''' </summary>
        Public Sub New(argument As Object, values As Object(), id As Integer)
            Me.New(argument, values)
        End Sub

        ''' <summary>
        ''' ColorSerializable is only stored; points are painted from the fixed palette instead of
        ''' their own colour, unlike DevExpress.
        ''' </summary>
        Public Property ColorSerializable As String
        Public ReadOnly Property Argument As Object
        Public ReadOnly Property Values As Object()
    End Class

    ''' <summary>How a series is drawn: pie, doughnut or side-by-side bars.</summary>
    Partial Public Class SeriesViewBase
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class PieSeriesView
        Inherits SeriesViewBase
    End Class

    Partial Public Class DoughnutSeriesView
        Inherits PieSeriesView
    End Class

    Partial Public Class SideBySideBarSeriesView
        Inherits SeriesViewBase

        Public Property ColorEach As Boolean
        Public Property Animation As Object
        Public ReadOnly Property FillStyle As New FillStyle
    End Class

    Partial Public Class SeriesLabelBase
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property PointOptions As New PointOptions
    End Class

    Partial Public Class PointOptions
        Public Property PointView As PointView
    End Class

    Partial Public Class PieSeriesLabel
        Inherits SeriesLabelBase

        Public Property LineVisibility As DefaultBoolean
        Public Property Position As PieSeriesLabelPosition
        Public Property TextPattern As String
        Public ReadOnly Property Border As New ChartBorderOptions
        Public ReadOnly Property FillStyle As New FillStyle
    End Class

    Partial Public Class DoughnutSeriesLabel
        Inherits PieSeriesLabel
    End Class

    Partial Public Class FillStyle
        Public Property FillMode As FillMode
    End Class

    Partial Public Class XYDiagram
        Implements ISupportInitialize

        Public Property Rotated As Boolean
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property DefaultPane As New XYDiagramPane

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class Axis
        Public Property Visibility As DefaultBoolean
        Public Property VisibleInPanesSerializable As String = ""
        Public ReadOnly Property GridLines As New GridLines
    End Class

    Partial Public Class GridLines
        Public Property MinorVisible As Boolean
        Public Property Visible As Boolean
    End Class

    Partial Public Class XYDiagramPane
        Public Property BackColor As Color
        Public Property BorderVisible As Boolean = True
    End Class

    Partial Public Class BarSlideAnimation
    End Class

    Partial Public Class BarWidenAnimation
    End Class

    Public Enum ChartAnimationMode
        OnDataChanged
        OnDataChanging
    End Enum

    Public Enum FillMode
        Empty
        Hatch
    End Enum

    Public Enum LegendAlignmentHorizontal
        Left
    End Enum

    Public Enum LegendAlignmentVertical
        BottomOutside
    End Enum

    Public Enum LegendDirection
        LeftToRight
    End Enum

    Public Enum PieSeriesLabelPosition
        TwoColumns
    End Enum

    Public Enum PointView
        Values
        ArgumentAndValues
    End Enum

End Namespace
