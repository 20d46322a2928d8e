' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (reports): reports with their bands and controls, printing, preview and export.

Imports System.Data
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>A report: its bands' controls laid out with their bound values onto pages (the report header once,
    ''' the detail band once per data row, the footer once, the margin bands and page header on each page).
    ''' The rows are the DataMember table of the DataSource (a SqlDataSource is filled first), kept by
    ''' FilterString (e.g. "id=42"). FromFile reads, SaveLayout writes a layout file (see ReportLayout).</summary>
    Partial Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer = 1100
        Public Property PageWidth As Integer = 850
        Public Property PaperKind As PaperKind
        Public Property ScriptLanguage As ScriptLanguage
        Public Property Version As String
        Public Property Name As String = ""
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public Property FilterString As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Bands As New DXCollection(Of Band)
        Public ReadOnly Property ComponentStorage As New DXCollection(Of IComponent)

        Public Event BeforePrint As PrintEventHandler

        ''' <summary>
        ''' Only the stub's own XML layout (see ReportLayout) is read here, whereas DevExpress's
        ''' FromFile reads the .repx layouts that DevExpress saves.
        ''' </summary>
        Public Shared Function FromFile(path As String, loadState As Boolean) As XtraReport
            Return ReportLayout.Read(path)
        End Function

        ''' <summary>Writes the layout in the form FromFile reads.</summary>
        Public Sub SaveLayout(path As String)
            ' Writes the stub's own XML form rather than the .repx serialization that DevExpress's
            ' SaveLayout produces, so the file can be reopened only by this stub's FromFile.
            ReportLayout.Write(Me, path)
        End Sub

        Public Sub ExportToPdf(path As String)
            Using fs = IO.File.Create(path)
                ExportToPdf(fs)
            End Using
        End Sub

        Public Sub ExportToPdf(stream As IO.Stream)
            CreateDocument().ExportToPdf(stream)
        End Sub

        Public Sub ExportToCsv(path As String)
            CreateDocument().ExportToDelimited(path, ",")
        End Sub

        Public Sub ExportToHtml(path As String)
            CreateDocument().ExportToHtml(path)
        End Sub

        Public Sub ExportToImage(path As String)
            CreateDocument().ExportToImage(path)
        End Sub

        Public Sub ExportToXls(path As String)
            CreateDocument().ExportToXls(path)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The data rows the report prints: BeforePrint runs first (handlers set query parameters there).</summary>
        Friend Function DataRows() As List(Of DataRowView)
            Dim table = TryCast(DataSource, DataTable)
            Dim sql = TryCast(DataSource, DataAccess.Sql.SqlDataSource)
            If sql IsNot Nothing AndAlso sql.Queries.Count > 0 Then
                sql.Fill()
                table = sql.Result(If(DataMember = "", sql.Queries(0).Name, DataMember))
            End If
            If table Is Nothing Then Return Nothing
            Return New DataView(table) With {.RowFilter = FilterString}.Cast(Of DataRowView)().ToList()
        End Function

        Friend Function CreateDocument() As PrintingDocument
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
            Dim rows = DataRows()
            Dim doc As New PrintingDocument() With {.Title = Name, .PageSize = New SizeF(PageWidth, PageHeight)}
            Dim layout As New ReportLayouter(Me, doc, If(rows, New List(Of DataRowView)))
            Dim first = If(rows Is Nothing OrElse rows.Count = 0, Nothing, rows(0))
            layout.Place(Band(Of ReportHeaderBand)(), first)
            layout.Place(Band(Of PageHeaderBand)(), first)
            If rows Is Nothing Then
                layout.Place(Band(Of DetailBand)(), Nothing)
            Else
                For Each r In rows
                    layout.Place(Band(Of DetailBand)(), r)
                Next
            End If
            layout.Place(Band(Of ReportFooterBand)(), If(rows Is Nothing OrElse rows.Count = 0, Nothing, rows.Last()))
            layout.Finish()
            Return doc
        End Function

        Friend Function Band(Of T As Band)() As T
            Return Bands.OfType(Of T)().FirstOrDefault()
        End Function
    End Class

    ''' <summary>Lays a report's bands out page by page.</summary>
    Friend Class ReportLayouter
        ReadOnly report As XtraReport, doc As PrintingDocument, rows As List(Of DataRowView)
        ReadOnly pageInfos As New List(Of Tuple(Of Brick, XRPageInfo, Integer))
        Dim y As Single, bodyStart As Single

        Sub New(report As XtraReport, doc As PrintingDocument, rows As List(Of DataRowView))
            Me.report = report : Me.doc = doc : Me.rows = rows
        End Sub

        ReadOnly Property Bottom As Single
            Get
                Return report.PageHeight - report.Margins.Bottom
            End Get
        End Property

        Sub Place(band As Band, row As DataRowView)
            If band Is Nothing Then Return
            If doc.Pages.Count = 0 OrElse (y + band.HeightF > Bottom AndAlso y > bodyStart) Then NewPage(row)
            y += Math.Max(band.HeightF, Render(band.Controls, row, report.Margins.Left, y))
        End Sub

        Private Sub NewPage(row As DataRowView)
            doc.Pages.Add(New List(Of Brick))
            Dim top = report.Band(Of TopMarginBand)(), bottom = report.Band(Of BottomMarginBand)()
            If top IsNot Nothing Then Render(top.Controls, row, report.Margins.Left, 0)
            If bottom IsNot Nothing Then Render(bottom.Controls, row, report.Margins.Left, Me.Bottom)
            y = report.Margins.Top
            bodyStart = y
            ' on the first page the page header follows the report header (CreateDocument places it)
            If doc.Pages.Count > 1 Then Place(report.Band(Of PageHeaderBand)(), row)
            bodyStart = y
        End Sub

        ' Draws the controls at (x, y) on the last page; returns the height they take (a label grows to fit its text).
        Private Function Render(controls As IEnumerable(Of XRControl), row As DataRowView, x As Single, y As Single) As Single
            Dim height As Single = 0
            For Each c In controls
                c.Report = report
                c.Bind(row, rows)
                Dim e As New PrintEventArgs()
                c.OnBeforePrint(e)
                If e.Cancel Then Continue For
                c.OnPrintOnPage(New PrintOnPageEventArgs())
                Dim at As New PointF(x + c.LocationFloat.X, y + c.LocationFloat.Y)
                Dim b = c.CreateBrick(at)
                If b IsNot Nothing Then
                    doc.Pages.Last().Add(b)
                    height = Math.Max(height, b.Bounds.Bottom - y)
                    Dim info = TryCast(c, XRPageInfo)
                    If info IsNot Nothing AndAlso info.PageInfo <> XtraPrinting.PageInfo.DateTime Then pageInfos.Add(Tuple.Create(b, info, doc.Pages.Count))
                End If
                Dim panel = TryCast(c, XRPanel)
                If panel IsNot Nothing Then height = Math.Max(height, Render(panel.Controls, row, at.X, at.Y) + c.LocationFloat.Y)
            Next
            Return height
        End Function

        Sub Finish()
            For Each p In pageInfos
                p.Item1.Text = String.Format(If(String.IsNullOrEmpty(p.Item2.Format), "{0} / {1}", p.Item2.Format), p.Item3, doc.Pages.Count)
            Next
        End Sub
    End Class

    Partial Public Class ReportPrintTool
        Implements IDisposable

        Private ReadOnly report As XtraReport

        Public Sub New(report As XtraReport)
            Me.report = report
        End Sub

        Public Sub Print()
            report.CreateDocument().Print()
        End Sub

        Public Sub ShowPreviewDialog()
            report.CreateDocument().ShowPreview(True)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Partial Public Class Band
        Inherits XRControl

        Public Property HeightF As Single
        Public ReadOnly Property Controls As New DXCollection(Of XRControl)
    End Class

    Partial Public Class DetailBand
        Inherits Band

        ''' <summary>
        ''' CreateDocument never reads MultiColumn, so the detail band is always laid out in a
        ''' single column here, unlike DevExpress, where Mode = UseColumnCount splits it into
        ''' ColumnCount columns.
        ''' </summary>
        Public ReadOnly Property MultiColumn As New MultiColumn
    End Class

    Partial Public Class ReportHeaderBand
        Inherits Band
    End Class

    Partial Public Class PageHeaderBand
        Inherits Band
    End Class

    Partial Public Class ReportFooterBand
        Inherits Band
    End Class

    Partial Public Class TopMarginBand
        Inherits Band
    End Class

    Partial Public Class BottomMarginBand
        Inherits Band
    End Class

    Partial Public Class MultiColumn
        Public Property ColumnCount As Integer
        Public Property Mode As MultiColumnMode
    End Class

    Partial Public Class CalculatedField
        Inherits Component
    End Class

    ''' <summary>A control of a report band. Before it is drawn for a row, its bindings put the row's values in
    ''' (Text, Image), then BeforePrint (which may cancel it) and PrintOnPage are raised.</summary>
    Partial Public Class XRControl
        Inherits Component

        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property Dpi As Single = 100
        Public Property Font As New Font("Segoe UI", 9.75F)
        Public Property ForeColor As Color = Color.Black
        Public Property LocationFloat As New PointFloat(0, 0)
        Public Property Padding As New XtraPrinting.PaddingInfo(0, 0, 0, 0, 100)
        Public Property SizeF As New SizeF(100, 25)
        Public Property TextAlignment As XtraPrinting.TextAlignment = XtraPrinting.TextAlignment.TopLeft
        Public ReadOnly Property DataBindings As New DXCollection(Of XRBinding)

        Public Event BeforePrint As PrintEventHandler
        Public Event PrintOnPage As PrintOnPageEventHandler

        ' The report being laid out.
        Friend Report As XtraReport

        Friend Sub OnBeforePrint(e As PrintEventArgs)
            RaiseEvent BeforePrint(Me, e)
        End Sub

        Friend Sub OnPrintOnPage(e As PrintOnPageEventArgs)
            RaiseEvent PrintOnPage(Me, e)
        End Sub

        ''' <summary>Puts the row's values into the bound properties.</summary>
        Friend Overridable Sub Bind(row As DataRowView, rows As List(Of DataRowView))
        End Sub

        Friend Overridable Function CreateBrick(at As PointF) As Brick
            Return If(BackColor.A = 0, Nothing, New Brick() With {.Bounds = New RectangleF(at, SizeF), .BackColor = BackColor})
        End Function

        ' The binding's field in the row: its DataMember ("Query.Field") less leading parts the table lacks.
        Friend Shared Function FieldValue(row As DataRowView, member As String) As Object
            If row Is Nothing Then Return Nothing
            Dim columns = row.Row.Table.Columns
            While Not columns.Contains(member) AndAlso member.Contains(".")
                member = member.Substring(member.IndexOf("."c) + 1)
            End While
            Return If(columns.Contains(member), row(member), Nothing)
        End Function

        Friend Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            Return String.Format(If(format.Contains("{0"), format, "{0:" & format & "}"), value)
        End Function

        Protected Function Binding(propertyName As String) As XRBinding
            Return DataBindings.FirstOrDefault(Function(b) b.PropertyName = propertyName)
        End Function
    End Class

    ''' <summary>A text: its Text, or its bound field's value (formatted), or a summary of that field over all
    ''' rows; [Field] in the Text is replaced by the row's value. The text wraps and the label grows to fit.</summary>
    Partial Public Class XRLabel
        Inherits XRControl

        Private Shared ReadOnly Measure As Graphics = MeasureGraphics()
        Private design As String

        Public Sub New()
            Padding = New XtraPrinting.PaddingInfo(2, 2, 0, 0, 100)
        End Sub

        Public Property Text As String = ""
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property Summary As New XRSummary

        Public Event SummaryCalculated As TextFormatEventHandler

        Friend Overrides Sub Bind(row As DataRowView, rows As List(Of DataRowView))
            Dim b = Binding("Text")
            If b Is Nothing Then
                If design Is Nothing Then design = Text
                If design.Contains("[") Then Text = System.Text.RegularExpressions.Regex.Replace(design, "\[([^\]]+)\]", Function(m) Placeholder(m, row))
            ElseIf Summary.Running <> SummaryRunning.None Then
                Dim value = Summary.Calculate(rows.Select(Function(r) FieldValue(r, b.DataMember)))
                RaiseEvent SummaryCalculated(Me, New TextFormatEventArgs(value))
                Text = FormatValue(value, If(Summary.FormatString, b.FormatString))
            Else
                Text = FormatValue(FieldValue(row, b.DataMember), b.FormatString)
            End If
        End Sub

        ' [Column] is the row's value, [Report.Tag] the report's Tag; anything else stays.
        Private Function Placeholder(m As System.Text.RegularExpressions.Match, row As DataRowView) As String
            Dim name = m.Groups(1).Value
            If name = "Report.Tag" Then Return Convert.ToString(Report?.Tag)
            Return If(row IsNot Nothing AndAlso row.Row.Table.Columns.Contains(name), FormatValue(row(name), ""), m.Value)
        End Function

        ''' <summary>The Text as designed, before its [Field] placeholders were filled in.</summary>
        Friend ReadOnly Property DesignText As String
            Get
                Return If(design, Text)
            End Get
        End Property

        Friend Overrides Function CreateBrick(at As PointF) As Brick
            Dim need = Measure.MeasureString(Text, PrintingDocument.Scaled(Font, 100), CInt(Math.Max(1, SizeF.Width - Padding.Left - Padding.Right))).Height + Padding.Top + Padding.Bottom
            Return New Brick() With {.Bounds = New RectangleF(at.X, at.Y, SizeF.Width, Math.Max(SizeF.Height, need)),
                .Inset = New Padding(Padding.Left, Padding.Top, Padding.Right, Padding.Bottom), .Text = Text, .Font = Font, .ForeColor = ForeColor,
                .BackColor = BackColor, .Alignment = CType([Enum].Parse(GetType(ContentAlignment), TextAlignment.ToString()), ContentAlignment)}
        End Function

        Private Shared Function MeasureGraphics() As Graphics
            Return PrintingDocument.Units(New Bitmap(1, 1))
        End Function
    End Class

    Partial Public Class XRPageInfo
        Inherits XRLabel

        Public Property Format As String
        Public Property PageInfo As XtraPrinting.PageInfo

        Friend Overrides Sub Bind(row As DataRowView, rows As List(Of DataRowView))
            If PageInfo = XtraPrinting.PageInfo.DateTime Then Text = String.Format(If(String.IsNullOrEmpty(Format), "{0}", Format), Date.Now)
        End Sub
    End Class

    ''' <summary>A Code 128 bar code of its Text (ZXing.Net encodes it), the text printed under the bars.</summary>
    Partial Public Class XRBarCode
        Inherits XRControl

        Public Property AutoModule As Boolean
        Public Property Symbology As XtraPrinting.BarCode.Code128Generator
        Public Property Text As String = ""

        Friend Overrides Sub Bind(row As DataRowView, rows As List(Of DataRowView))
            Dim b = Binding("Text")
            If b IsNot Nothing Then Text = FormatValue(FieldValue(row, b.DataMember), b.FormatString)
        End Sub

        Friend Overrides Function CreateBrick(at As PointF) As Brick
            Dim box As New RectangleF(at.X + Padding.Left, at.Y + Padding.Top, SizeF.Width - Padding.Left - Padding.Right, SizeF.Height - Padding.Top - Padding.Bottom)
            Return New Brick() With {.Bounds = New RectangleF(at, SizeF), .Image = XtraPrinting.BarCode.Code128Generator.Draw(Text, box.Size, Font)}
        End Function
    End Class

    Partial Public Class XRLine
        Inherits XRControl

        Public Property LineDirection As LineDirection
        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle

        Friend Overrides Function CreateBrick(at As PointF) As Brick
            Return New Brick() With {.Bounds = New RectangleF(at, SizeF), .Line = True, .Vertical = LineDirection = LineDirection.Vertical, .DashStyle = LineStyle, .ForeColor = ForeColor}
        End Function
    End Class

    Partial Public Class XRPictureBox
        Inherits XRControl

        Public Property Image As Image

        Friend Overrides Sub Bind(row As DataRowView, rows As List(Of DataRowView))
            Dim b = Binding("Image")
            If b Is Nothing Then Return
            Dim value = FieldValue(row, b.DataMember)
            Image = If(TypeOf value Is Byte() AndAlso CType(value, Byte()).Length > 0, Image.FromStream(New IO.MemoryStream(CType(value, Byte()))), Nothing)
        End Sub

        Friend Overrides Function CreateBrick(at As PointF) As Brick
            Return If(Image Is Nothing, MyBase.CreateBrick(at), New Brick() With {.Bounds = New RectangleF(at, SizeF), .Image = Image, .BackColor = BackColor})
        End Function
    End Class

    Partial Public Class XRPanel
        Inherits XRControl

        Public ReadOnly Property Controls As New DXCollection(Of XRControl)
    End Class

    ''' <summary>A chart of its series (drawn as the chart control draws them).</summary>
    Partial Public Class XRChart
        Inherits XRControl

        Public ReadOnly Property Series As New DXCollection(Of XtraCharts.Series)

        Friend Overrides Function CreateBrick(at As PointF) As Brick
            Dim bmp As New Bitmap(CInt(SizeF.Width * 2), CInt(SizeF.Height * 2))
            Using g = Graphics.FromImage(bmp)
                g.Clear(If(BackColor.A = 0, Color.White, BackColor))
                g.ScaleTransform(2, 2)
                XtraCharts.ChartPainter.Draw(g, New Rectangle(0, 0, CInt(SizeF.Width), CInt(SizeF.Height)), Series, Nothing, False, True, Font)
            End Using
            Return New Brick() With {.Bounds = New RectangleF(at, SizeF), .Image = bmp}
        End Function
    End Class

    Partial Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub

        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.New(propertyName, dataSource, dataMember)
            Me.FormatString = formatString
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public Property FormatString As String = ""
    End Class

    ''' <summary>A label's summary of its bound field over the report's rows (Running = Report).</summary>
    Partial Public Class XRSummary
        Public Property Func As SummaryFunc
        Public Property Running As SummaryRunning
        Public Property FormatString As String

        Friend Function Calculate(values As IEnumerable(Of Object)) As Object
            Dim present = values.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
            If Func = SummaryFunc.Count Then Return present.Count
            Dim numbers = present.Select(Function(v) Convert.ToDouble(v)).ToList()
            Select Case Func
                Case SummaryFunc.Avg : Return If(numbers.Count = 0, 0, numbers.Average())
                Case SummaryFunc.Max : Return If(numbers.Count = 0, 0, numbers.Max())
                Case SummaryFunc.Min : Return If(numbers.Count = 0, 0, numbers.Min())
            End Select
            Return numbers.Sum()
        End Function
    End Class

    Partial Public Class StylePriority
        Public Property UseBackColor As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Partial Public Class TextFormatEventArgs
        Inherits EventArgs

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub TextFormatEventHandler(sender As Object, e As TextFormatEventArgs)

    Partial Public Class PrintOnPageEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub PrintOnPageEventHandler(sender As Object, e As PrintOnPageEventArgs)

    ''' <summary>
    ''' Only two directions exist here; DevExpress's LineDirection also has Slant and BackSlant.
    ''' </summary>
    Public Enum LineDirection
        Horizontal
        Vertical
    End Enum

    ''' <summary>
    ''' This stub has only UseColumnCount; DevExpress's MultiColumnMode also offers None and
    ''' UseColumnWidth.
    ''' </summary>
    Public Enum MultiColumnMode
        UseColumnCount
    End Enum

    ''' <summary>
    ''' Only five functions are defined here; DevExpress's SummaryFunc has more, such as Median,
    ''' RunningSum, RecordNumber and the distinct variants like DCount.
    ''' </summary>
    Public Enum SummaryFunc
        Sum
        Count
        Avg
        Max
        Min
    End Enum

    ''' <summary>
    ''' Only None and Report exist here, unlike DevExpress, where summaries can also run over a
    ''' Group or a Page.
    ''' </summary>
    Public Enum SummaryRunning
        None
        Report
    End Enum

End Namespace

Namespace DevExpress.XtraReports

    ''' <summary>
    ''' Only Visual Basic is listed here; DevExpress's ScriptLanguage also has CSharp and JScript.
    ''' </summary>
    Public Enum ScriptLanguage
        VisualBasic
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting

    Partial Public Class PaddingInfo
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Dpi As Single
    End Class

    ''' <summary>
    ''' Just two kinds exist here, so page number, total pages, user name and the other DevExpress
    ''' PageInfo kinds cannot be chosen.
    ''' </summary>
    Public Enum PageInfo
        DateTime
        NumberOfTotal
    End Enum

    ''' <summary>
    ''' The Justify alignments (TopJustify, MiddleJustify, BottomJustify) that DevExpress's
    ''' TextAlignment has are absent here.
    ''' </summary>
    Public Enum TextAlignment
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting.BarCode

    Partial Public Class Code128Generator
        ''' <summary>The bars of the text as Code 128 (ZXing.Net encodes it) over the text, as a picture of the
        ''' size (hundredths of an inch) at 300 dpi; empty when the text has nothing to encode.</summary>
        Friend Shared Function Draw(text As String, size As SizeF, font As Font) As Bitmap
            Dim bmp As New Bitmap(CInt(Math.Max(1, size.Width * 3)), CInt(Math.Max(1, size.Height * 3)))
            If String.IsNullOrEmpty(text) Then Return bmp
            Dim modules = New ZXing.OneD.Code128Writer().encode(text)
            Using g = PrintingDocument.Units(bmp)
                g.Clear(Color.White)
                font = PrintingDocument.Scaled(font, 300)
                Dim textHeight = g.MeasureString(text, font).Height
                Dim w = bmp.Width / CSng(modules.Length), barHeight = Math.Max(1, bmp.Height - textHeight)
                For i = 0 To modules.Length - 1
                    If modules(i) Then g.FillRectangle(Brushes.Black, i * w, 0, w, barHeight)
                Next
                Using f As New StringFormat() With {.Alignment = StringAlignment.Center}
                    g.DrawString(text, font, Brushes.Black, New RectangleF(0, barHeight, bmp.Width, textHeight), f)
                End Using
            End Using
            Return bmp
        End Function
    End Class

End Namespace

