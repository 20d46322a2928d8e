' Fills a sales report from a SQL query keyed by EditRecordID and charts the report's totals. As
' the report runs, SummaryCalculated handlers copy each summary label's computed value into a
' Double field. The chart's PrintOnPage handler then rebuilds its first series from those fields,
' so the chart needs the summaries calculated before it prints. Another handler labels the report
' B2B or B2C from a label's text, and NumberToWords spells out an integer in English.
Partial Public Class Sale_Report
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel50 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField2 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrChart1 As DevExpress.XtraReports.UI.XRChart
    Friend WithEvents XrPictureBox7 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField3 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel36 As DevExpress.XtraReports.UI.XRLabel

    Private Sub XrLabel10_AfterPrint(sender As Object, e As EventArgs)

    End Sub

    Private Sub XrLabel45_AfterPrint(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Totals shared between the SummaryCalculated handlers below and XrChart1_PrintOnPage. Each
    ''' starts at 0 and keeps the last value its handler received.
    ''' </summary>
    Dim Taxable As Double = 0
    Dim ItemRate As Double = 0
    Dim Discount As Double = 0
    Dim CGST As Double = 0
    Dim SGST As Double = 0
    Dim IGST As Double = 0
    Dim CESS As Double = 0
    Dim Total As Double = 0

    Public Sub New(id As Integer)

        InitializeComponent()

    End Sub

    Private Sub XrLabel55_PrintOnPage(sender As Object, e As DevExpress.XtraReports.UI.PrintOnPageEventArgs) Handles XrLabel55.PrintOnPage

    End Sub

    ''' <summary>
    ''' Builds the text from the largest group down: millions, thousands and hundreds recurse on the
    ''' quotient, and the remainder goes to the next step. For 1234567 the result is "One Million
    ''' Two Hundred and Thirty-Four Thousand Five Hundred and Sixty-Seven", because the recursive
    ''' call for 234 adds its own "and".
    ''' </summary>
    Public Function NumberToWords(ByVal number As Integer) As String
        If number = 0 Then Return "Zero"
        ' Math.Abs(Integer.MinValue) throws OverflowException, so that one negative input does not
        ' return a string.
        If number < 0 Then Return "Minus " & NumberToWords(Math.Abs(number))

        Dim words As String = ""

        ' A group is written only when its quotient is nonzero, so 1000005 skips the thousands and
        ' hundreds and gives "One Million and Five".
        If (number \ 1000000 > 0) Then
            words += NumberToWords(number \ 1000000) + " Million "
            number = number Mod 1000000
        End If

        If (number \ 1000 > 0) Then
            words += NumberToWords(number \ 1000) + " Thousand "
            number = number Mod 1000
        End If

        If (number \ 100 > 0) Then
            words += NumberToWords(number \ 100) + " Hundred "
            number = number Mod 100
        End If

        ' "and" is added only when some larger group was already written: 105 gives "One Hundred
        ' and Five", while 5 gives "Five".
        If (number > 0) Then
            If words <> "" Then
                words += "and "
            End If

            Dim unitsMap = New String(19) {
            "Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
            "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
            Dim tensMap = New String(9) {
            "zero", "Ten", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

            ' Values below 20 come straight from unitsMap. Larger values use tensMap plus a
            ' hyphenated unit only when the last digit is nonzero: 40 gives "Forty" and 47 gives
            ' "Forty-Seven".
            If (number < 20) Then
                words += unitsMap(number)
            Else
                words += tensMap(number \ 10)
                If (number Mod 10 > 0) Then
                    words += "-" + unitsMap(number Mod 10)
                End If
            End If
        End If

        Return words
    End Function

    Private Sub XrLabel57_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles XrLabel57.BeforePrint

    End Sub

    ''' <summary>
    ''' Each chart point reads a total captured by a SummaryCalculated handler below. If the chart
    ''' prints before those summaries are calculated, the points show 0. The series is cleared
    ''' first, so every PrintOnPage call leaves exactly one set of points.
    ''' </summary>
    Private Sub XrChart1_PrintOnPage(sender As Object, e As DevExpress.XtraReports.UI.PrintOnPageEventArgs) Handles XrChart1.PrintOnPage
        Try
            ' Clearing the points first keeps a repeated print from adding a second set of points.
            XrChart1.Series(0).Points.Clear()
            ' Convert.ToInt32 rounds halves to the nearest even number, so an ItemRate of 12.5
            ' plots as 12 and 13.5 plots as 14. The other points keep their fractions.
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("ItemRate", Convert.ToInt32(ItemRate)))
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Taxable", Taxable))
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Discount", Discount))
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("CGST", CGST))
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("SGST", SGST))
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("IGST", IGST))
            ' The CESS point is added only when the captured CESS value is nonzero. The other
            ' points are always added, even when they are 0.
            If CESS <> 0 And CESS <> 0 Then
                XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("CESS", CESS))
            End If
            XrChart1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Total", Total))
        Catch ex As Exception
            ' Any failure while building the points is passed to Msg with the exception's message.
            ' Points added before the failure stay on the chart.
            Msg("erro" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' e.Value holds the summary this label calculated. It is stored so the chart can plot it. The
    ''' value is copied as it arrives, so each field holds whatever its label last reported.
    ''' </summary>
    Private Sub XrLabel18_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel18.SummaryCalculated
        Taxable = e.Value
    End Sub

    Private Sub XrLabel16_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel16.SummaryCalculated
        Discount = e.Value
    End Sub

    Private Sub XrLabel14_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel14.SummaryCalculated
        ItemRate = e.Value
    End Sub

    Private Sub XrLabel22_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel22.SummaryCalculated
        CGST = e.Value
    End Sub

    Private Sub XrLabel27_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel27.SummaryCalculated
        SGST = e.Value
    End Sub

    Private Sub XrLabel24_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel24.SummaryCalculated
        IGST = e.Value
    End Sub

    Private Sub XrLabel20_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel20.SummaryCalculated
        CESS = e.Value
    End Sub

    Private Sub XrLabel33_SummaryCalculated(sender As Object, e As DevExpress.XtraReports.UI.TextFormatEventArgs) Handles XrLabel33.SummaryCalculated
        Total = e.Value
    End Sub


    ''' <summary>
    ''' The check is an exact comparison with "Business". Any other text in XrLabel3, including an
    ''' empty one, gives "- B2C".
    ''' </summary>
    Private Sub XrLabel31_PrintOnPage(sender As Object, e As DevExpress.XtraReports.UI.PrintOnPageEventArgs) Handles XrLabel31.PrintOnPage
        If XrLabel3.Text = "Business" Then
            XrLabel31.Text = "- B2B"
        Else
            XrLabel31.Text = "- B2C"
        End If

    End Sub

    ''' <summary>
    ''' Runs as the report begins printing. The first parameter of the first query takes
    ''' EditRecordID, so the rows fetched for the report belong to that record.
    ''' </summary>
    Private Sub Sale_Report_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        SqlDataSource1.Queries(0).Parameters(0).Value = EditRecordID
    End Sub

End Class
