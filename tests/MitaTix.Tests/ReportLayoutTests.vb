Imports System.IO
Imports DevExpress.XtraReports.UI

''' <summary>
''' The report layouts the program loads from Report\ (Sale_InvoiceWindow, frmBusiness_Balance), filled from
''' the SQL Server stand-in and filtered as those screens filter them, in the exported text.
''' </summary>
<Collection("Database")>
Public Class ReportLayoutTests
    ''' <summary>
    ''' Set once by the constructor from the shared fixture; each test inserts its own company, so
    ''' its filters match none of the other tests' rows.
    ''' </summary>
    ReadOnly db As SqlServerFixture

    Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>
    ''' Exports to a fresh temp file and reads it back, so the assertions search plain text in which
    ''' a label and its value sit as "Label,value".
    ''' </summary>
    Friend Shared Function Csv(report As XtraReport) As String
        Dim file = Path.GetTempFileName()
        report.ExportToCsv(file)
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>
    ''' The name comes without extension: "Sale Invoice" loads Report\Sale Invoice.repx beside the
    ''' test binaries.
    ''' </summary>
    Friend Shared Function Layout(name As String) As XtraReport
        Return XtraReport.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", name & ".repx"), True)
    End Function

    <Fact>
    Public Sub The_sale_invoice_shows_the_one_invoice_with_its_items_and_totals()
        Dim company = db.Insert("INSERT INTO [Company] ([CompanyName], [CompanyState]) VALUES (@p0, @p1)", "Layout Traders", "Goa")
        Dim buyer = db.Insert("INSERT INTO [Business] ([Business Name], [User Name], [State]) VALUES (@p0, @p1, @p2)", "Lotus Stores", "Lata", "Goa")
        ' Two invoices are inserted so the filter has one to leave out; after the loop this holds
        ' the second's id (LT-8).
        Dim invoice = 0
        For Each number In {"LT-7", "LT-8"}
            invoice = db.Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Invoice Date], [Business Name], [Company Code], [Total Taxable], [Grand Total]) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                             number, New Date(2017, 11, 5), buyer.ToString(), company, 948.0, 995.4)
        Next
        Dim rice = db.Insert("INSERT INTO [Item] ([Item Name], [Company Code]) VALUES (@p0, @p1)", "Rice 5kg", company)
        ' The line is tied to LT-8 through [Invoice Code], with the item id stored as text.
        db.Insert("INSERT INTO [Sale Invoice Item List] ([Item], [Quantity], [Total Amt.], [Invoice Code], [Company Code]) VALUES (@p0, @p1, @p2, @p3, @p4)", rice.ToString(), 2.0, 945.0, invoice, company)

        Dim report = Layout("Sale Invoice")
        ' For example "id=2" keeps only the invoice with that id, which is why LT-7 must not
        ' appear.
        report.FilterString = "id=" & invoice
        Dim text = Csv(report)
        Assert.Contains("Layout Traders", text)
        Assert.Contains("Lotus Stores", text)
        Assert.Contains("LT-8", text)
        Assert.DoesNotContain("LT-7", text)
        ' The empty field between name and quantity is an unfilled column in the exported line.
        Assert.Contains("Rice 5kg,,2,", text)
        Assert.Contains("05 Nov 2017", text)
        Assert.Contains("Grand Total,995.40", text)

        Using pdf As New MemoryStream()
            ' Only the first four bytes are checked, to show the same filtered report also renders
            ' to PDF.
            report.ExportToPdf(pdf)
            Assert.Equal("%PDF", System.Text.Encoding.ASCII.GetString(pdf.ToArray(), 0, 4))
        End Using
    End Sub

    <Fact>
    Public Sub The_ledger_shows_the_business_lines_under_the_period_in_the_tag()
        Dim company = db.Insert("INSERT INTO [Company] ([CompanyName], [CompanyState]) VALUES (@p0, @p1)", "Ledger Co", "Goa")
        Dim one = db.Insert("INSERT INTO [Business] ([Business Name], [User Name], [State]) VALUES (@p0, @p1, @p2)", "Mango Mart", "M", "Goa")
        Dim other = db.Insert("INSERT INTO [Business] ([Business Name], [User Name], [State]) VALUES (@p0, @p1, @p2)", "Other Mart", "O", "Goa")
        Const line = "INSERT INTO [Business Balance Ledger] ([Date], [Type], [Doc No], [Credit], [Debit], [Company Code], [Identy], [Closing Balance]) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)"
        ' The rows go in out of date order, and one belongs to another business, to test the sort
        ' and the filter.
        db.Insert(line, New Date(2017, 11, 10), "Receipt", "R-2", 500.0, 0.0, company, one, -495.4)
        db.Insert(line, New Date(2017, 11, 5), "Sale", "S-1", 0.0, 995.4, company, one, -995.4)
        db.Insert(line, New Date(2017, 11, 6), "Sale", "S-9", 0.0, 10.0, company, other, -10.0)

        Dim report = Layout("Ledger_Report")
        report.FilterString = "Business=" & one
        ' The period text is passed through Tag and must show up in the export.
        report.Tag = "From 05 Nov 2017 To 10 Nov 2017"
        Dim text = Csv(report)
        Assert.Contains("From 05 Nov 2017 To 10 Nov 2017", text)
        Assert.Contains("Mango Mart", text)
        Assert.DoesNotContain("S-9", text)
        ' In date order, then the totals of the two columns and the last balance.
        Assert.True(text.IndexOf("S-1") < text.IndexOf("R-2"))
        ' S-1's debit of 995.40, R-2's credit of 500.00, and R-2's closing balance of -495.40;
        ' S-9's 10 stays out of every total.
        Assert.Contains("Total,995.40,500.00,-495.40", text)
    End Sub
End Class
