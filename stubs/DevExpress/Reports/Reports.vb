' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (reports): reports with their bands and controls, printing, preview and export.

Imports DevExpress.Utils

Namespace DevExpress.XtraReports.UI

    Partial Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        Public Property Margins As System.Drawing.Printing.Margins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As System.Drawing.Printing.PaperKind
        Public Property ScriptLanguage As ScriptLanguage
        Public Property Version As String
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public Property FilterString As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Bands As New DXCollection(Of Band)
        Public ReadOnly Property ComponentStorage As New DXCollection(Of IComponent)

        Public Event BeforePrint As System.Drawing.Printing.PrintEventHandler

        Public Shared Function FromFile(path As String, loadState As Boolean) As XtraReport
            ' Part 4: the report whose layout the file holds
            Return New XtraReport()
        End Function

        Public Sub ExportToPdf(path As String)
            ' Part 4: write the report's pages (each band's controls with their bound values, a detail band per row) as PDF
        End Sub

        Public Sub ExportToPdf(stream As System.IO.Stream)
            ' Part 4: write the report's pages to the stream as PDF
        End Sub

        Public Sub ExportToCsv(path As String)
            ' Part 4: write the report's data rows to the file as CSV
        End Sub

        Public Sub ExportToHtml(path As String)
            ' Part 4: write the report's pages to the file as HTML
        End Sub

        Public Sub ExportToImage(path As String)
            ' Part 4: write the report's pages to the file as an image
        End Sub

        Public Sub ExportToXls(path As String)
            ' Part 4: write the report's data rows to the file as a spreadsheet
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ReportPrintTool
        Implements IDisposable

        Private ReadOnly report As XtraReport

        Public Sub New(report As XtraReport)
            Me.report = report
        End Sub

        Public Sub Print()
            ' Part 4: print the report's pages on the default printer
        End Sub

        Public Sub ShowPreviewDialog()
            ' Part 4: show the report's pages in a modal preview that can print them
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

        Public ReadOnly Property MultiColumn As New MultiColumn
    End Class

    Partial Public Class ReportHeaderBand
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

    Partial Public Class XRControl
        Inherits Component

        Public Property Name As String = ""
        Public Property BackColor As Color
        Public Property Dpi As Single
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property LocationFloat As PointFloat
        Public Property Padding As XtraPrinting.PaddingInfo
        Public Property SizeF As SizeF
        Public Property TextAlignment As XtraPrinting.TextAlignment
        Public ReadOnly Property DataBindings As New DXCollection(Of XRBinding)

        Public Event BeforePrint As System.Drawing.Printing.PrintEventHandler
        Public Event PrintOnPage As PrintOnPageEventHandler
    End Class

    Partial Public Class XRLabel
        Inherits XRControl

        Public Property Text As String = ""
        Public ReadOnly Property StylePriority As New StylePriority

        Public Event SummaryCalculated As TextFormatEventHandler
    End Class

    Partial Public Class XRPageInfo
        Inherits XRLabel

        Public Property Format As String
        Public Property PageInfo As XtraPrinting.PageInfo
    End Class

    Partial Public Class XRBarCode
        Inherits XRControl

        Public Property AutoModule As Boolean
        Public Property Symbology As XtraPrinting.BarCode.Code128Generator
    End Class

    Partial Public Class XRLine
        Inherits XRControl

        Public Property LineDirection As LineDirection
        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle
    End Class

    Partial Public Class XRPictureBox
        Inherits XRControl

        Public Property Image As Image
    End Class

    Partial Public Class XRPanel
        Inherits XRControl
    End Class

    Partial Public Class XRChart
        Inherits XRControl

        Public ReadOnly Property Series As New DXCollection(Of XtraCharts.Series)
    End Class

    Partial Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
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

    Public Enum LineDirection
        Horizontal
        Vertical
    End Enum

    Public Enum MultiColumnMode
        UseColumnCount
    End Enum

End Namespace

Namespace DevExpress.XtraReports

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

    Public Enum PageInfo
        DateTime
    End Enum

    Public Enum TextAlignment
        TopLeft
        MiddleLeft
        MiddleRight
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting.BarCode

    Partial Public Class Code128Generator
    End Class

End Namespace
