' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (charts): the chart control with its series, points, views, legend and diagram.

Imports DevExpress.Utils

Namespace DevExpress.XtraCharts

    Partial Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Public Property AnimationStartMode As ChartAnimationMode
        Public Property CrosshairEnabled As DefaultBoolean
        Public Property PaletteName As String
        Public Property Diagram As XYDiagram
        Public ReadOnly Property BorderOptions As New ChartBorderOptions
        Public ReadOnly Property Legend As New ChartLegend
        Public ReadOnly Property SeriesTemplate As New Series

        ' Part 4: the chart draws Series (pie, doughnut or side-by-side bars as each series' View says) and redraws when points change
        Public ReadOnly Property Series As New DXCollection(Of Series)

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

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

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

        Public Property Name As String = ""
        Public Property Label As SeriesLabelBase
        Public Property LabelsVisibility As DefaultBoolean
        Public Property View As SeriesViewBase
        Public ReadOnly Property Points As New DXCollection(Of SeriesPoint)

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

        Public Sub New(argument As Object, values As Object(), id As Integer)
            Me.New(argument, values)
        End Sub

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
        ArgumentAndValues
    End Enum

End Namespace
