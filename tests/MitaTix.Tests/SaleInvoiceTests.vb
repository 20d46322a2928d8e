Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports MitaTix

''' <summary>
''' The sale invoice form (New_Sale_Invoice) opened as Sale_InvoiceWindow opens it, used as a user uses it, and
''' what it writes: the invoice, its lines, the stock ledger and the customer's ledger. Each test has its own company.
''' </summary>
<Collection("Database")>
Public Class SaleInvoiceTests
    ReadOnly db As SqlServerFixture
    ' The company (in Gujarat), its customers in Kerala and in Gujarat with 1000 on their ledger, and two items with
    ' 10 in stock and 18% GST: Pen at 100, Ink at 59 tax included (50 before tax).
    Dim far, near, pen, ink As Integer

    Public Sub New(db As SqlServerFixture)
        Me.db = db
        _CompanyCode = Value("INSERT INTO Company (CompanyName, CompanyState, [New Sale Last]) VALUES ('Shop', 'Gujarat', 7); SELECT SCOPE_IDENTITY()")
        _CompanyState = "Gujarat" : _NewSalePrefix = "INV" : _InvoiceLength = 3
        far = Customer("Kerala") : near = Customer("Gujarat")
        pen = Item("Pen", 100, False) : ink = Item("Ink", 59, True)
    End Sub

    Private Function Value(sql As String, ParamArray values As Object()) As Object
        Return db.Query(sql, values).Rows(0)(0)
    End Function

    Private Function Customer(state As String) As Integer
        Dim id As Integer = Value("INSERT INTO Business ([Business Name], [User Name], State, Role, [GST Tin], [Company Code]) VALUES (@p0, @p0, @p0, 'Business', @p1, @p2); SELECT SCOPE_IDENTITY()", state, "GST-" & state, _CompanyCode)
        Value("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], [Closing Balance]) VALUES ('Opening', @p0, @p1, 1000); SELECT 0", id, _CompanyCode)
        Return id
    End Function

    Private Function Item(name As String, price As Double, taxIncluded As Boolean) As Integer
        Dim id As Integer = Value("INSERT INTO Item ([Item Name], Type, [HSN/SAC], IGST, CGST, SGST, CESS, Discount, [Selling Price], [Sell Include Tax], [Company Code]) VALUES (@p0, 'Goods', '9608', 18, 9, 9, 0, 0, @p1, @p2, @p3); SELECT SCOPE_IDENTITY()", name, price, taxIncluded, _CompanyCode)
        Value("INSERT INTO tblinventoryledger (Item, Available, Type) VALUES (@p0, 10, 'Opening'); SELECT 0", id)
        Return id
    End Function

    ''' <summary>The item's newest stock ledger row.</summary>
    Private Function Stock(id As Integer) As DataRow
        Return db.Query("SELECT TOP 1 * FROM tblinventoryledger WHERE Item = @p0 ORDER BY id DESC", id).Rows(0)
    End Function

    ''' <summary>The customer's newest ledger row.</summary>
    Private Function Ledger(id As Integer) As DataRow
        Return db.Query("SELECT TOP 1 * FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id DESC", id).Rows(0)
    End Function

    Private Shared Function Rounded(row As DataRow, ParamArray columns As String()) As IEnumerable(Of Double)
        Return columns.Select(Function(c) Math.Round(CDbl(row(c)), 2))
    End Function

    ''' <summary>
    ''' Opens the form as Sale_InvoiceWindow does and does the steps in it, one per timer tick, answering its message
    ''' boxes with their first button (Yes, OK); the form must be closed after the last step.
    ''' </summary>
    Private Shared Sub Use(mode As Mode, ParamArray steps As Action(Of New_Sale_Invoice)())
        Dim todo As New Queue(Of Action(Of New_Sale_Invoice))(steps)
        Dim failure As Exception = Nothing
        Using answers As New DialogAnswers(
            Function(f)
                If TypeOf f Is New_Sale_Invoice AndAlso todo.Count > 0 Then
                    Try
                        todo.Dequeue()(CType(f, New_Sale_Invoice))
                    Catch ex As Exception
                        failure = ex
                        f.Close()
                    End Try
                ElseIf f.Text = "Message" OrElse f.Text = "Attention!" Then
                    DialogAnswers.Press(CType(f.AcceptButton, Button))
                Else
                    Return False
                End If
                Return True
            End Function, 30)
            Child(New New_Sale_Invoice(mode), False)
            Assert.Null(failure)
            Assert.False(answers.TimedOut)
        End Using
        Assert.Empty(todo)
    End Sub

    ' What a user does in the form.

    Private Shared Function PickCustomer(id As Integer) As Action(Of New_Sale_Invoice)
        Return Sub(f) f.TextEdit2.EditValue = id
    End Function

    ''' <summary>"New Item" under the grid, then the item picked in the new line's item cell.</summary>
    Private Shared Function AddLine(id As Integer) As Action(Of New_Sale_Invoice)
        Return Sub(f)
                   f.WindowsUIButtonPanel1.Controls.OfType(Of Button)().First(Function(b) Equals(b.Tag, "new")).PerformClick()
                   DialogAnswers.Find(Of SearchLookUpEdit)(f.GridControl1).EditValue = id
               End Sub
    End Function

    ''' <summary>A quantity typed in the line's quantity cell, then the next cell.</summary>
    Private Shared Function SetQuantity(row As Integer, value As Integer) As Action(Of New_Sale_Invoice)
        Return Sub(f)
                   f.GridView1.FocusedRowHandle = row
                   f.GridView1.FocusedColumn = f.colQuantity
                   f.GridView1.ShowEditor()
                   DialogAnswers.Find(Of SpinEdit)(f.GridControl1).EditValue = CDec(value)
                   f.GridView1.FocusedColumn = f.col1rate
               End Sub
    End Function

    ''' <summary>The line focused, then "Delete Item" under the grid.</summary>
    Private Shared Function RemoveLine(row As Integer) As Action(Of New_Sale_Invoice)
        Return Sub(f)
                   f.GridView1.FocusedRowHandle = row
                   f.WindowsUIButtonPanel1.Controls.OfType(Of Button)().First(Function(b) Equals(b.Tag, "delete")).PerformClick()
               End Sub
    End Function

    Private Shared Function Save() As Action(Of New_Sale_Invoice)
        Return Sub(f) f.BarButtonItem1.PerformClick()
    End Function

    ''' <summary>A new invoice saved with the form for the customer, its lines given as {item, quantity}. Returns its id.</summary>
    Private Function Sold(customer As Integer, ParamArray lines As Integer()()) As Integer
        Dim steps As New List(Of Action(Of New_Sale_Invoice)) From {PickCustomer(customer)}
        For i = 0 To lines.Length - 1
            steps.Add(AddLine(lines(i)(0)))
            If lines(i)(1) <> 1 Then steps.Add(SetQuantity(i, lines(i)(1)))
        Next
        steps.Add(Save())
        Use(Mode.NewRow, steps.ToArray())
        Return Value("SELECT MAX(id) FROM [Sale Invoice] WHERE [Company Code] = @p0", _CompanyCode)
    End Function

    <Fact>
    Public Sub A_new_invoice_for_another_state_is_taxed_IGST_and_saved_with_its_lines_stock_and_ledger()
        Dim id = Sold(far, {pen, 2}, {ink, 1})

        Dim head = db.Query("SELECT * FROM [Sale Invoice] WHERE id = @p0", id).Rows(0)
        Assert.Equal({"INV008", CStr(far), "GST-Kerala", "Business", Date.Today.ToString("MMMM", Globalization.CultureInfo.InvariantCulture)}, {head("Invoice ID"), head("Business Name"), head("GST Tin"), head("Role"), head("Month")})
        ' Pen 2 x 100 and Ink 1 x 50: 250 taxable, 45 IGST, 295 in all.
        Assert.Equal({250.0, 45.0, 45.0, 0.0, 0.0, 295.0, 295.0}, Rounded(head, "Total Taxable", "Total Tax", "Total IGST", "Total CGST", "Total SGST", "Total Invoice", "Grand Total"))
        Assert.Equal(8, Value("SELECT [New Sale Last] FROM Company WHERE id = @p0", _CompanyCode))

        Dim lines = db.Query("SELECT * FROM [Sale Invoice Item List] WHERE [Invoice Code] = @p0 ORDER BY id", id).Rows
        Assert.Equal({CStr(pen), CStr(ink)}, lines.Cast(Of DataRow).Select(Function(r) r("Item")))
        Assert.Equal({2.0, 100.0, 200.0, 36.0, 0.0, 236.0, 2.0}, Rounded(lines(0), "Quantity", "1/Rate", "Taxable Values", "IGST Amt.", "CGST Amt.", "Total Amt.", "Last Quantity"))
        Assert.Equal({1.0, 50.0, 9.0, 59.0}, Rounded(lines(1), "Quantity", "1/Rate", "IGST Amt.", "Total Amt."))

        Assert.Equal({"Sale", "INV008", 2, 8}, {Stock(pen)("Type"), Stock(pen)("Doc No"), Stock(pen)("Sold"), Stock(pen)("Available")})
        Assert.Equal({1, 9}, {Stock(ink)("Sold"), Stock(ink)("Available")})
        Assert.Equal({"Sale Item", "INV008"}, {Ledger(far)("Type"), Ledger(far)("Doc No")})
        Assert.Equal({295.0, 705.0}, Rounded(Ledger(far), "Debit", "Closing Balance"))
    End Sub

    <Fact>
    Public Sub Save_with_no_line_saves_nothing_and_keeps_the_form_open()
        Use(Mode.NewRow, PickCustomer(far), Save(), Sub(f) f.Close())

        Assert.Equal(0, Value("SELECT COUNT(*) FROM [Sale Invoice] WHERE [Business Name] = @p0", CStr(far)))
        Assert.Equal("Opening", Ledger(far)("Type"))
    End Sub

    <Fact>
    Public Sub A_customer_of_the_company_state_is_taxed_half_CGST_half_SGST()
        Dim id = Sold(near, {pen, 1})

        Dim line = db.Query("SELECT * FROM [Sale Invoice Item List] WHERE [Invoice Code] = @p0", id).Rows(0)
        Assert.Equal({9.0, 9.0, 0.0, 118.0}, Rounded(line, "CGST Amt.", "SGST Amt.", "IGST Amt.", "Total Amt."))
        Dim head = db.Query("SELECT * FROM [Sale Invoice] WHERE id = @p0", id).Rows(0)
        Assert.Equal({9.0, 9.0, 0.0, 118.0}, Rounded(head, "Total CGST", "Total SGST", "Total IGST", "Grand Total"))
    End Sub

    <Fact>
    Public Sub An_edit_moves_stock_and_balance_only_by_the_differences()
        Dim id = Sold(far, {pen, 3}, {ink, 1})
        ' Pen 3 -> 1, Ink removed, Pen again as a new line of 2.
        EditRecordID = id
        Use(Mode.EditRow, SetQuantity(0, 1), RemoveLine(1), AddLine(pen), SetQuantity(1, 2), Save())

        ' Pen: 10 - 3 = 7, 2 back = 9, 2 sold again = 7. Ink: 10 - 1 = 9, 1 back = 10.
        Dim penRows = db.Query("SELECT Type, Available FROM tblinventoryledger WHERE Item = @p0 ORDER BY id", pen).Rows.Cast(Of DataRow)
        Assert.Equal({"Opening", "Sale", "Sale Item Returned", "Sale Item Again"}, penRows.Select(Function(r) r("Type")))
        Assert.Equal({10, 7, 9, 7}, penRows.Select(Function(r) r("Available")))
        Assert.Equal({"Sale Item Return", 10}, {Stock(ink)("Type"), Stock(ink)("Available")})
        Assert.Equal(2, db.Query("SELECT * FROM [Sale Invoice Item List] WHERE [Invoice Code] = @p0", id).Rows.Count)
        ' 413 (3 Pens at 118 and an Ink at 59) became 354: a credit of 59.
        Assert.Equal({59.0, 1000.0 - 413 + 59}, Rounded(Ledger(far), "Credit", "Closing Balance"))
    End Sub

    <Fact>
    Public Sub A_deleted_invoice_returns_its_stock_and_its_total()
        Dim id = Sold(far, {pen, 2}, {ink, 1})
        EditRecordID = id
        Use(Mode.DeleteRow)

        Assert.Equal(0, Value("SELECT COUNT(*) FROM [Sale Invoice] WHERE id = @p0", id))
        Assert.Equal(0, Value("SELECT COUNT(*) FROM [Sale Invoice Item List] WHERE [Invoice Code] = @p0", id))
        Assert.Equal({"Sale Item Return", 10}, {Stock(pen)("Type"), Stock(pen)("Available")})
        Assert.Equal(10, Stock(ink)("Available"))
        Assert.Equal("Sale Invoice Deleted", Ledger(far)("Type"))
        Assert.Equal({295.0, 1000.0}, Rounded(Ledger(far), "Credit", "Closing Balance"))
    End Sub
End Class
