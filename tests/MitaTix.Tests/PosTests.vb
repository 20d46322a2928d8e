Imports System.Reflection
Imports System.Windows.Forms
Imports MitaTix

''' <summary>
''' The point-of-sale screen as SelectMode's POS choice opens it (frmHandler as a dialog), each test in a company of
''' its own. Items reach the sale as a scanner gives them: the barcode typed into the barcode box and Enter, which
''' presses the item's tile.
''' </summary>
<Collection("Database")>
Public Class PosTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>A company in Gujarat, as Select_Company sets it; its Visitor, the customer a new invoice starts with,
    ''' lives there too.</summary>
    Private Function NewCompany() As Integer
        Dim code = db.Insert("INSERT INTO Company (CompanyName, CompanyState, [New Sale Prefix], [New Sale Last], [Invoice Length]) VALUES ('Counter Mart', 'Gujarat', 'POS-', 0, 3)")
        _CompanyCode = code : _CompanyState = "Gujarat" : _InvoiceLength = 3 : _NewSalePrefix = "POS-"
        Customer(code, "Visitor", "Gujarat")
        Return code
    End Function

    ''' <summary>A customer with an opening balance of 0 in the party ledger.</summary>
    Private Function Customer(code As Integer, name As String, state As String) As Integer
        Dim id = db.Insert("INSERT INTO Business ([Business Name], [User Name], State, Role, [GST Tin], [Company Code]) VALUES (@p0, @p1, @p2, 'Individual', @p3, @p4)",
                        name, name & code, state, "GT" & code, code)
        db.Insert("INSERT INTO [Business Balance Ledger] (Type, [Company Code], Identy, [Closing Balance]) VALUES ('Opening', @p0, @p1, 0)", code, id)
        Return id
    End Function

    ''' <summary>An item with 50 in stock; its barcode is the company code and the name.</summary>
    Private Function NewItem(code As Integer, name As String, price As Double, igst As Double, Optional cess As Double = 0,
                             Optional discount As Double = 0, Optional weighed As Boolean = False) As Integer
        Dim id = db.Insert("INSERT INTO Item ([Item Name], [SKU/Barcode], [Selling Price], IGST, CGST, SGST, CESS, Discount, AskWeight, Measure, [Variant Name], [Company Code]) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p4, @p5, @p6, @p7, @p8, @p0, @p9)",
                        name, code & "-" & name, price, igst, igst / 2, cess, discount, weighed, If(weighed, "kg", "pc"), code)
        db.Insert("INSERT INTO tblinventoryledger (Item, Purchased, Available, Type) VALUES (@p0, 50, 50, 'Opening')", id)
        Return id
    End Function

    ''' <summary>
    ''' Opens the screen as SelectMode's POS choice does and, once its timer has opened the first invoice, does the
    ''' steps in it, one per timer tick; then "Go to Management" leaves it. A dialog a step opens is handed to dialog
    ''' (True when it answered it).
    ''' </summary>
    Private Shared Sub Use(dialog As Func(Of Form, Boolean), ParamArray steps As Action(Of frmPOSMainScreen)())
        Dim todo As New Queue(Of Action(Of frmPOSMainScreen))(steps)
        Dim failure As Exception = Nothing
        Using answers As New DialogAnswers(
            Function(f)
                Dim pos = DialogAnswers.Find(Of frmPOSMainScreen)(f)
                If pos Is Nothing Then Return dialog IsNot Nothing AndAlso dialog(f)
                If pos.SaleInvoiceBindingSource.Count = 0 Then Return True
                If todo.Count = 0 Then
                    DialogAnswers.Press(pos.SimpleButton11)
                    Return True
                End If
                Try
                    todo.Dequeue()(pos)
                Catch ex As Exception
                    failure = ex
                    f.Close()
                End Try
                Return True
            End Function, 30)
            Using host As New frmHandler
                host.ShowDialog()
            End Using
            If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
            Assert.False(answers.TimedOut)
        End Using
        Assert.Empty(todo)
    End Sub

    ''' <summary>A step: the barcode typed into the barcode box and Enter pressed, as a scanner does; posted, as a key
    ''' press is, so a dialog it opens is answered.</summary>
    Private Shared Function Scan(barcode As String) As Action(Of frmPOSMainScreen)
        Return Sub(pos) pos.BeginInvoke(New MethodInvoker(
            Sub()
                pos.TextEdit2.Text = barcode
                GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pos.TextEdit2, {New KeyEventArgs(Keys.Enter)})
            End Sub))
    End Function

    ''' <summary>A step: a click on the first line's Qty cell; posted, as a click is, so the dialog it opens is answered.</summary>
    Private Shared Function QtyClick() As Action(Of frmPOSMainScreen)
        Dim click = GetType(DevExpress.XtraGrid.Views.Grid.GridView).GetMethod("RaiseRowClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return Sub(pos)
                   pos.GridView5.FocusedRowHandle = 0
                   pos.BeginInvoke(New MethodInvoker(Sub() click.Invoke(pos.GridView5, {0, pos.colposweight, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})))
               End Sub
    End Function

    Private Shared Function Line(pos As frmPOSMainScreen, item As Integer, ParamArray columns As String()) As Object()
        Dim row = pos.MitaTixDataSet.Sale_Invoice_Item_List.Select("Item = '" & item & "'").Single()
        Return columns.Select(Function(c) row(c)).ToArray()
    End Function

    <Fact>
    Public Sub A_counter_sale_writes_the_invoice_its_lines_the_stock_and_the_party_ledger_and_previews_its_bill()
        ' Another company's customer whose user name is Visitor is not this company's Visitor.
        db.Insert("INSERT INTO Business ([Business Name], [User Name], State, [Company Code]) VALUES ('Walk-in', 'Visitor', 'Gujarat', 0)")
        Dim code = NewCompany()
        Dim tea = NewItem(code, "Tea", 100, 18)
        Dim soap = NewItem(code, "Soap", 50, 12, cess:=1)
        Dim visitor As Integer = db.Query("SELECT id FROM Business WHERE [Company Code] = @p0", code).Rows(0)(0)
        Dim bill As String = Nothing
        Use(Function(f)
                ' TAKE ORDER shows the bill in the print preview, then goes on to the next invoice.
                bill = f.Text & " " & DialogAnswers.AllControls(f).OfType(Of Label)().Single().Text
                f.Close()
                Return True
            End Function, Scan(code & "-Tea"), Scan(code & "-Soap"), Scan(code & "-Tea"),
            Sub(pos)
                ' At the window's size and at the screen's, the left panel shows its buttons, totals and customer box whole.
                For Each size In {pos.ParentForm.Size, Screen.PrimaryScreen.Bounds.Size}
                    pos.ParentForm.Size = size
                    For Each c As Control In {pos.SimpleButton2, pos.SimpleButton5, pos.SimpleButton4, pos.SimpleButton3, pos.LabelControl10, pos.LookUpEdit1, pos.SimpleButton1}
                        Dim p = c.Parent
                        Do Until p Is Nothing
                            Assert.True(p.RectangleToScreen(p.ClientRectangle).Contains(c.Parent.RectangleToScreen(c.Bounds)), c.Name & " at " & size.ToString)
                            p = p.Parent
                        Loop
                    Next
                Next
                Assert.Equal(932, pos.SplitContainerControl1.Panel1.Width)
            End Sub,
            Sub(pos)
                ' Tea twice: 200 taxable, CGST 18 and SGST 18 in the company's state, 236; soap: 50, 3 and 3, CESS 0.5, 56.5.
                Assert.Equal({2.0, 236.0}, Line(pos, tea, "Quantity", "Total Amt_"))
                Assert.Equal({1.0, 56.5}, Line(pos, soap, "Quantity", "Total Amt_"))
                Assert.Equal({"42.5", "292.5"}, {pos.LabelControl1.Text, pos.LabelControl8.Text})
                DialogAnswers.Press(pos.SimpleButton2)
            End Sub,
            Sub(pos) Assert.Equal(0, pos.GridView5.DataRowCount))

        Assert.Equal("Sale Invoice POS - Print Preview 1 page(s)", bill)
        Dim invoice = db.Query("SELECT * FROM [Sale Invoice] WHERE [Company Code] = @p0", code).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"POS-001", visitor.ToString}, {invoice("Invoice ID"), invoice("Business Name")})
        Assert.Equal({250.0, 21.0, 21.0, 0.0, 0.5, 42.5, 292.5},
                     {"Total Taxable", "Total CGST", "Total SGST", "Total IGST", "Total CESS", "Total Tax", "Grand Total"}.Select(Function(c) invoice(c)))
        Dim lines = db.Query("SELECT Item, Quantity, [Total Amt.] FROM [Sale Invoice Item List] WHERE [Invoice Code] = @p0 ORDER BY id", invoice("id")).Rows
        Assert.Equal({tea.ToString, 2.0, 236.0, soap.ToString, 1.0, 56.5}, lines(0).ItemArray.Concat(lines(1).ItemArray))
        For Each sold In {({tea, 2, 48}), ({soap, 1, 49})}
            Dim stock = db.Query("SELECT TOP 1 Sold, Available, [Doc No] FROM tblinventoryledger WHERE Item = @p0 ORDER BY id DESC", sold(0)).Rows(0)
            Assert.Equal({sold(1), sold(2), "POS-001"}, stock.ItemArray)
        Next
        Dim ledger = db.Query("SELECT TOP 1 Type, Debit, [Closing Balance], [Doc No] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id DESC", visitor).Rows(0)
        Assert.Equal({"Sale Item", 292.5, -292.5, "POS-001"}, ledger.ItemArray)
        Assert.Equal(1, db.Query("SELECT [New Sale Last] FROM Company WHERE id = @p0", code).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub A_customer_from_another_state_pays_IGST_on_the_lines_already_scanned()
        Dim code = NewCompany()
        Dim tea = NewItem(code, "Tea", 100, 18)
        Dim buyer = Customer(code, "Kerala Stores", "Kerala")
        Use(Nothing, Scan(code & "-Tea"),
            Sub(pos)
                Assert.Equal({0.0, 9.0, 9.0}, Line(pos, tea, "IGST Amt_", "CGST Amt_", "SGST Amt_"))
                pos.LookUpEdit1.EditValue = buyer
                Assert.Equal({18.0, 0.0, 0.0, 118.0}, Line(pos, tea, "IGST Amt_", "CGST Amt_", "SGST Amt_", "Total Amt_"))
                Assert.Equal({"18", "118"}, {pos.LabelControl1.Text, pos.LabelControl8.Text})
                Dim invoice = CType(pos.SaleInvoiceBindingSource.Current, DataRowView)
                Assert.Equal({"Individual", "GT" & code}, {invoice("Role"), invoice("GST Tin")})
            End Sub)
    End Sub

    <Fact>
    Public Sub The_item_discount_is_taken_per_unit_the_overall_discount_off_the_grand_total_and_the_next_sale_starts_afresh()
        Dim code = NewCompany()
        Dim rice = NewItem(code, "Rice", 200, 5, discount:=10)
        Dim asked = 0
        Use(Function(f)
                If f.Text.EndsWith("Print Preview") Then f.Close() : Return True
                ' The line discount's MRP choice: the MRP of each unit lowered from 200 to 180.
                Dim mrp = DialogAnswers.Find(Of frmdiscountbig)(f)
                If mrp IsNot Nothing Then
                    mrp.RadioGroup1.SelectedIndex = 2
                    mrp.TextEdit2.Text = "180"
                    GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(mrp.TextEdit2, {New KeyEventArgs(Keys.D0)})
                    DialogAnswers.Press(mrp.SimpleButton3)
                    Return True
                End If
                Dim amount = DialogAnswers.Find(Of ItemQuantity)(f)
                If amount Is Nothing Then Return False
                asked += 1
                ' The discount of 9 is taken; then the line's quantity dialog and the discount asked again are
                ' cancelled (Escape) with 5 typed.
                amount.TextEdit1.Text = If(asked = 1, "9", "5")
                If asked = 1 Then DialogAnswers.Press(amount.SimpleButton1) Else f.DialogResult = DialogResult.Cancel
                Return True
            End Function, Scan(code & "-Rice"), Scan(code & "-Rice"),
            Sub(pos)
                ' 2 at 200 less 10 each: taxable 380, CGST and SGST 9.5 each, 399; the saving is 20. Then 9 off it all.
                Assert.Equal({20.0, 380.0, 399.0}, Line(pos, rice, "Total Discount", "Taxable Values", "Total Amt_"))
                Assert.Equal("20", pos.LabelControl6.Text)
                DialogAnswers.Press(pos.SimpleButton5)
            End Sub,
            QtyClick(),
            Sub(pos) DialogAnswers.Press(pos.SimpleButton5),
            Sub(pos)
                Assert.Equal({2.0, "2 pc"}, Line(pos, rice, "Quantity", "posweight"))
                Assert.Equal("390", pos.LabelControl10.Text)
                DialogAnswers.Press(pos.SimpleButton2)
            End Sub,
            Sub(pos) Assert.Equal({"", "0"}, {pos.LabelControl12.Text, pos.LabelControl10.Text}),
            Scan(code & "-Rice"), Scan(code & "-Rice"),
            Sub(pos)
                pos.GridView5.FocusedRowHandle = 0
                pos.GridView5.FocusedColumn = pos.perdiscount
                pos.GridView5.ShowEditor()
                DialogAnswers.Press(pos.GridView5.ActiveEditor.Controls.OfType(Of Button)().First())
            End Sub,
            Sub(pos)
                ' 20 off each of the 2: 40 in all, taxable 360.
                Assert.Equal({40.0, 360.0}, Line(pos, rice, "Total Discount", "Taxable Values"))
                DialogAnswers.Press(pos.SimpleButton2)
            End Sub)

        ' Each sale is an invoice of its own; the bill shows the screen's discount and grand total.
        Dim invoices = db.Query("SELECT id, [Invoice ID], OverAllDiscount FROM [Sale Invoice] WHERE [Company Code] = @p0 ORDER BY id", code).Rows
        Assert.Equal({"POS-001", "9", "POS-002", ""}, invoices.Cast(Of DataRow).SelectMany(Function(r) {r(1).ToString, r(2).ToString}))
        Dim csv = IO.Path.GetTempFileName()
        Dim bill = DevExpress.XtraReports.UI.XtraReport.FromFile("Report\Sale Invoice_POS.repx", True)
        bill.FilterString = "id=" & invoices(0)(0).ToString
        bill.ExportToCsv(csv)
        Assert.Contains("Discount,9.00" & vbLf & "Total,390.00", IO.File.ReadAllText(csv).Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub An_item_that_asks_for_weight_is_sold_by_the_grams_typed_when_no_scale_answers()
        Dim code = NewCompany()
        Dim sugar = NewItem(code, "Sugar", 0.5, 0, weighed:=True)
        Dim asked = 0
        Use(Function(f)
                Dim weight = DialogAnswers.Find(Of frmCustomWeightAsk)(f)
                If weight Is Nothing Then Return False
                asked += 1
                weight.ComboBoxEdit1.EditValue = "1"
                weight.ComboBoxEdit2.EditValue = "250"
                ' The weight asked again from the line's Qty cell is cancelled (Escape) with 2 kg typed.
                If asked = 1 Then DialogAnswers.Press(weight.SimpleButton1) Else weight.ComboBoxEdit1.EditValue = "2" : f.DialogResult = DialogResult.Cancel
                Return True
            End Function, Scan(code & "-Sugar"),
            QtyClick(),
            Sub(pos) Assert.Equal({1250.0, "1.250 kg", True, 625.0}, Line(pos, sugar, "Quantity", "posweight", "weightfrommachine", "Total Amt_")))
    End Sub
End Class
