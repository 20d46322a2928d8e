Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports MitaTix

''' <summary>
''' The sale and purchase invoice lists, the purchase invoice, the notices of a sale invoice, the GST return screens
''' and the report designer, each opened as its caller opens it and used as a user uses it; each test in a company of
''' its own, in Gujarat.
''' </summary>
<Collection("Database")>
Public Class SalesAndPurchasesTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
        _CompanyCode = db.Insert("INSERT INTO Company (CompanyName, CompanyState, [Company GST-Tin]) VALUES ('Shop', 'Gujarat', '24AAAAA0000A1Z5')")
        _CompanyState = "Gujarat" : _CompanyGSTTin = "24AAAAA0000A1Z5" : _InvoiceLength = 3
    End Sub

    ''' <summary>A business of that state with 1000 on its ledger.</summary>
    Private Function Business(state As String, Optional mobile As String = Nothing) As Integer
        Dim id = db.Insert("INSERT INTO Business ([Business Name], [User Name], State, Role, [GST Tin], Mobile, [Company Code]) VALUES (@p0, @p0, @p1, 'Business', @p2, @p3, @p4)",
                        state & " Traders", state, "GST-" & state, If(mobile, CObj(DBNull.Value)), _CompanyCode)
        db.Insert("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], [Closing Balance]) VALUES ('Opening', @p0, @p1, 1000)", id, _CompanyCode)
        Return id
    End Function

    ''' <summary>An item at 18% GST bought at 100, with 10 in stock.</summary>
    Private Function Item(name As String) As Integer
        Dim id = db.Insert("INSERT INTO Item ([Item Name], Type, [HSN/SAC], IGST, CGST, SGST, CESS, Discount, [Purchase Price], [Purchase Include Tax], [Company Code]) VALUES (@p0, 'Goods', '1006', 18, 9, 9, 0, 0, 100, 0, @p1)", name, _CompanyCode)
        db.Insert("INSERT INTO tblinventoryledger (Item, Available, Type) VALUES (@p0, 10, 'Opening')", id)
        Return id
    End Function

    ''' <summary>
    ''' Runs the caller's code and answers the forms it opens with the steps in turn (each offered the open forms, topmost
    ''' first, until it acts on one); message boxes are answered with their last button (OK, No, Cancel), a question that
    ''' the next step answers (Yes) excepted; an error box fails the test.
    ''' </summary>
    Private Shared Sub Run(caller As Action, ParamArray steps As Func(Of Form, Boolean)())
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        Dim errors As New List(Of String)
        Dim failure As Exception = Nothing
        Using answers As New DialogAnswers(
            Function(f)
                If {"Message", "Attention!", "Error"}.Contains(f.Text) Then
                    If f.AcceptButton Is Nothing Then Return False
                    If f.Text = "Error" Then errors.Add(DialogAnswers.Find(Of Label)(f).Text)
                    If f.AcceptButton.DialogResult = DialogResult.Yes AndAlso todo.Count > 0 AndAlso todo.Peek()(f) Then Return todo.Dequeue() IsNot Nothing
                    f.AcceptButton = Nothing
                    Return Press(DialogAnswers.Find(Of Button)(f))
                End If
                Try
                    Return todo.Count > 0 AndAlso todo.Peek()(f) AndAlso todo.Dequeue() IsNot Nothing
                Catch ex As Exception
                    failure = ex
                    todo.Clear()
                    f.Close()
                    Return True
                End Try
            End Function, 40)
            caller()
            Assert.Null(failure)
            Assert.False(answers.TimedOut)
        End Using
        Assert.Empty(todo)
        Assert.Empty(errors)
    End Sub

    ''' <summary>A step acting on the open form of that type.</summary>
    Private Shared Function Step_(Of T As Form)(act As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If TypeOf f IsNot T Then Return False
                   act(CType(f, T))
                   Return True
               End Function
    End Function

    ''' <summary>A new purchase of the items (one each, the first one twice) from the supplier, saved. Returns its id.</summary>
    Private Function Bought(supplier As Integer, ParamArray items As Integer()) As Integer
        Run(Sub() Child(New New_Purchase_Invoice(Mode.NewRow), True), Step_(Of New_Purchase_Invoice)(
            Sub(f)
                f.TextEdit2.EditValue = supplier
                f.TextEdit1.EditValue = "P-100"
                For Each id In items
                    f.WindowsUIButtonPanel1.Controls.OfType(Of Button)().First(Function(b) b.Text = "New Item").PerformClick()
                    DialogAnswers.Find(Of SearchLookUpEdit)(f.GridControl1).EditValue = id
                Next
                f.GridView1.FocusedRowHandle = 0
                f.GridView1.FocusedColumn = f.colQuantity
                f.GridView1.ShowEditor()
                DialogAnswers.Find(Of SpinEdit)(f.GridControl1).EditValue = 2D
                f.BarButtonItem1.PerformClick()
            End Sub))
        Return db.Query("SELECT MAX(id) FROM [Purchase Invoice] WHERE [Company Code] = @p0", _CompanyCode).Rows(0)(0)
    End Function

    Private Shared Function Rounded(row As DataRow, ParamArray columns As String()) As Double()
        Return columns.Select(Function(c) Math.Round(CDbl(row(c)), 2)).ToArray()
    End Function

    <Fact>
    Public Sub A_purchase_from_the_company_state_is_saved_with_CGST_and_SGST_its_stock_and_the_suppliers_credit()
        Dim supplier = Business("Gujarat"), rice = Item("Rice"), oil = Item("Oil")
        Dim id = Bought(supplier, rice, oil)

        Dim head = db.Query("SELECT * FROM [Purchase Invoice] WHERE id = @p0", id).Rows(0)
        Assert.Equal({"P-100", CStr(supplier), Date.Today.ToString("MMMM", Globalization.CultureInfo.InvariantCulture)}, {head("Invoice ID"), head("Vendor Name"), head("Month")})
        ' Rice 2 x 100 and Oil 1 x 100: 300 taxable, 27 CGST and 27 SGST.
        Assert.Equal({300.0, 54.0, 27.0, 27.0, 0.0, 354.0}, Rounded(head, "Total Taxable", "Total Tax", "Total CGST", "Total SGST", "Total IGST", "Grand Total"))
        Dim lines = db.Query("SELECT * FROM [Purchase Invoice Item List] WHERE [Invoice Code] = @p0 ORDER BY id", CStr(id)).Rows
        Assert.Equal({CStr(rice), CStr(oil)}, lines.Cast(Of DataRow).Select(Function(r) r("Item")))
        Assert.Equal({2.0, 200.0, 18.0, 18.0, 0.0, 236.0, 2.0}, Rounded(lines(0), "Quantity", "Taxable Values", "CGST Amt.", "SGST Amt.", "IGST Amt.", "Total Amt.", "Last Quantity"))

        Dim stock = db.Query("SELECT TOP 1 Type, [Doc No], Purchased, Available FROM tblinventoryledger WHERE Item = @p0 ORDER BY id DESC", rice).Rows(0)
        Assert.Equal({"Purchase", "P-100", 2, 12}, stock.ItemArray)
        Dim ledger = db.Query("SELECT TOP 1 Type, [Doc No], Credit, [Closing Balance] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id DESC", supplier).Rows(0)
        Assert.Equal({"Purchase Item", "P-100", 354.0, 1354.0}, ledger.ItemArray)
    End Sub

    <Fact>
    Public Sub A_purchase_from_another_state_is_taxed_IGST()
        Dim id = Bought(Business("Kerala"), Item("Rice"))

        Dim head = db.Query("SELECT * FROM [Purchase Invoice] WHERE id = @p0", id).Rows(0)
        Assert.Equal({200.0, 36.0, 0.0, 0.0, 36.0, 236.0}, Rounded(head, "Total Taxable", "Total Tax", "Total CGST", "Total SGST", "Total IGST", "Grand Total"))

        ' A tax with paise stays whole in the line's total: 2 x 105 at 18% is 247.80.
        Dim dal = Item("Dal")
        db.Query("UPDATE Item SET [Purchase Price] = 105 WHERE id = @p0", dal)
        Dim line = db.Query("SELECT [Total Amt.] FROM [Purchase Invoice Item List] WHERE [Invoice Code] = @p0", CStr(Bought(Business("Kerala"), dal))).Rows(0)
        Assert.Equal({247.8}, Rounded(line, "Total Amt."))
    End Sub
    ''' <summary>A sale invoice of 300 and 54 CGST+SGST to the customer, of 5 Nov 2017 (or of the month) due on 20 Nov. Returns its id.</summary>
    Private Function Sale(customer As Integer, Optional month As String = "November") As Integer
        Return db.Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Invoice Date], [Due Date], [Business Name], [Grand Total], [Total Taxable], [Total IGST], [Total CGST], [Total SGST], [Total CESS], Month, Year, [Company Code]) " &
                      "VALUES ('INV-5', '2017-11-05', '2017-11-20', @p0, 354, 300, 0, 27, 27, 0, @p1, 2017, @p2)", CStr(customer), month, _CompanyCode)
    End Function

    <Fact>
    Public Sub Send_Message_sends_the_filled_template_to_the_customers_mobile_through_the_SMS_URL()
        Dim invoice = Sale(Business("Gujarat", "(987)654-3210"))
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim url = "http://127.0.0.1:" & CType(free.LocalEndpoint, Net.IPEndPoint).Port & "/"
        free.Stop()
        Using gateway As New Net.HttpListener
            gateway.Prefixes.Add(url)
            gateway.Start()
            Dim request = gateway.GetContextAsync().ContinueWith(Function(t)
                                                                    t.Result.Response.Close()
                                                                    Return t.Result.Request.QueryString
                                                                End Function)
            _SMSAPI = url & "send?to=<MOBNO>&text=<MSG>"
            _CompayName = "Shop & Co"
            ' As the sale invoice list's Send Message opens it.
            Run(Sub() Child(New frmsaleinvoicenotify(invoice, NotifyMode.SMS, Nothing), False))

            Assert.True(request.Wait(5000))
            Assert.Equal("9876543210", request.Result("to"))
            ' The dates as the notify form's grid shows them (the short date).
            Assert.Equal($"Dear Gujarat Traders, invoice INV-5 of {#11/5/2017#:d} for 354 is due on {#11/20/2017#:d}. Shop & Co", request.Result("text").Split(ControlChars.Lf)(0).TrimEnd())
        End Using
    End Sub

    ''' <summary>Shows the screen docked in a window, as Startup shows it in its panel, through Run; the window closes after the steps.</summary>
    Private Shared Sub Show(screen As Control, ParamArray steps As Func(Of Form, Boolean)())
        Using host As New Form With {.Size = New Drawing.Size(1100, 700)}
            screen.Dock = DockStyle.Fill
            host.Controls.Add(screen)
            Run(Sub() host.ShowDialog(), steps.Append(Function(f)
                                                          host.Close()
                                                          Return True
                                                      End Function).ToArray())
        End Using
    End Sub

    ''' <summary>A step clicking the item of that caption on the page the screen selected, once the ribbon shows the page (posted, so the dialog it opens is answered too).</summary>
    Private Shared Function Click(caption As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim ribbon = MitaTix.My.MyProject.Forms.Startup.RibbonControl1
                   If Not ribbon.Pages.Contains(ribbon.SelectedPage) AndAlso Not ribbon.PageCategories.Cast(Of DevExpress.XtraBars.Ribbon.RibbonPageCategory).Any(Function(c) c.Visible AndAlso c.Pages.Contains(ribbon.SelectedPage)) Then Return False
                   Dim item = ribbon.SelectedPage?.Groups.SelectMany(Function(g) g.ItemLinks.Cast(Of BarItemLink)()).Select(Function(l) l.Item).FirstOrDefault(Function(i) i.Caption = caption)
                   If item Is Nothing Then Return False
                   f.BeginInvoke(New MethodInvoker(AddressOf item.PerformClick))
                   Return True
               End Function
    End Function

    ''' <summary>A step focusing the first row once the list shows that many.</summary>
    Private Shared Function Focus(view As DevExpress.XtraGrid.Views.Grid.GridView, rows As Integer) As Func(Of Form, Boolean)
        Return Function(f)
                   If view.DataRowCount <> rows Then Return False
                   view.FocusedRowHandle = 0
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub The_sale_invoice_list_shows_the_companys_invoices_previews_the_focused_one_and_opens_it_for_Edit()
        Dim invoice = Sale(Business("Gujarat")), rice = Item("Rice")
        db.Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Company Code]) VALUES ('X-1', @p0)", _CompanyCode + 1)
        ' A line of the invoice and one of the invoice whose code begins with its code.
        For Each code In {invoice, invoice * 10}
            db.Insert("INSERT INTO [Sale Invoice Item List] ([Invoice Code], Item, [Company Code]) VALUES (@p0, @p1, @p2)", code, CStr(rice), _CompanyCode)
        Next
        Dim list As New Sale_InvoiceWindow, pages As String = Nothing, shown As Object = Nothing, lines = 0
        Show(list, Focus(list.GridView1, 1),
             Function(f)
                 lines = list.GridView2.DataRowCount
                 Return lines > 0
             End Function, Click("Invoice"),
             Function(f)
                 If Not f.Text.EndsWith("Print Preview") Then Return False
                 pages = DialogAnswers.Find(Of Label)(f).Text
                 Return Press(CType(f.CancelButton, Button))
             End Function,
             Click("Edit"), Step_(Of New_Sale_Invoice)(Sub(f)
                                                           shown = f.TextEdit1.EditValue
                                                           f.Close()
                                                       End Sub))
        Assert.Equal({"1 page(s)", "INV-5", invoice, 1}, {pages, shown, EditRecordID, lines})
    End Sub

    ''' <summary>A step answering Yes to the question that says text.</summary>
    Private Shared Function Yes(text As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.Text <> "Message" OrElse Not DialogAnswers.Find(Of Label)(f).Text.Contains(text) Then Return False
                   Dim button = f.AcceptButton
                   f.AcceptButton = Nothing
                   Return Press(CType(button, Button))
               End Function
    End Function

    <Fact>
    Public Sub The_purchase_invoice_list_opens_the_focused_invoice_with_its_lines_for_Edit_and_Remove_takes_it_back()
        Dim supplier = Business("Kerala"), rice = Item("Rice"), soap = Item("Soap")
        Dim id = Bought(supplier, rice, soap)
        db.Insert("INSERT INTO [Purchase Invoice] ([Invoice ID], [Company Code]) VALUES ('X-1', @p0)", _CompanyCode + 1)
        Dim list As New frm_Purchase_Invoice, shown As Object() = Nothing, flyout As Control = Nothing
        ' Edit shows the invoice, its lines (Rice 2, Soap 1) and both line buttons in their panel; the due date's "After"
        ' shows; the Soap line deleted, Rice made 4 and saved.
        Show(list, Focus(list.GridView1, 1), Click("Edit"),
             Step_(Of New_Purchase_Invoice)(Sub(f)
                                                Dim buttons = f.WindowsUIButtonPanel1.Controls.OfType(Of Button)
                                                f.DateEdit2.Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, Controls.EditorButton).Kind = Controls.ButtonPredefines.Glyph).PerformClick()
                                                flyout = f.FlyoutPanel2
                                                shown = {f.TextEdit1.EditValue, f.GridView1.DataRowCount, EditRecordID, flyout.FindForm().Visible,
                                                         String.Join(", ", buttons.Where(Function(b) f.WindowsUIButtonPanel1.ClientRectangle.Contains(b.Bounds)).Select(Function(b) b.Text))}
                                                f.GridView1.FocusedRowHandle = 1
                                                buttons.First(Function(b) b.Text = "Delete Item").PerformClick()
                                                f.GridView1.FocusedRowHandle = 0
                                                f.GridView1.FocusedColumn = f.colQuantity
                                                f.GridView1.ShowEditor()
                                                DialogAnswers.Find(Of SpinEdit)(f.GridControl1).EditValue = 4D
                                                f.BeginInvoke(New MethodInvoker(AddressOf f.BarButtonItem1.PerformClick))
                                            End Sub),
             Function(f) Not Application.OpenForms.OfType(Of New_Purchase_Invoice)().Any())
        Assert.Equal({"P-100", 2, id, True, "New Item, Delete Item"}, shown)
        ' The flyout's window went with its form.
        Assert.Null(flyout.FindForm())
        Dim stock = Function(item As Integer) db.Query("SELECT TOP 1 Type, Available FROM tblinventoryledger WHERE Item = @p0 ORDER BY id DESC", item).Rows(0).ItemArray
        Dim ledger = Function() db.Query("SELECT TOP 1 Type, Debit, Credit, [Closing Balance] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id DESC", supplier).Rows(0).ItemArray
        ' Only the differences: 2 more Rice (12 to 14), the deleted line's Soap taken back (11 to 10), 118 more credit
        ' (354 to 472).
        Assert.Equal({"Purchase Item", 14}, stock(rice))
        Assert.Equal({"Purchase Item Return", 10}, stock(soap))
        Assert.Equal({"Purchase Item", DBNull.Value, 118.0, 1472.0}, ledger())

        ' The list opened again shows its page: Remove, answered Yes, takes the invoice and its line away, the stock and
        ' the supplier's credit back.
        list = New frm_Purchase_Invoice
        Show(list, Focus(list.GridView1, 1), Click("Remove"), Yes("Are you sure want to delete invoice?"), Function(f) list.GridView1.DataRowCount = 0)
        Assert.Equal(0, db.Query("SELECT COUNT(*) FROM [Purchase Invoice] WHERE id = @p0", id).Rows(0)(0))
        Assert.Equal(0, db.Query("SELECT COUNT(*) FROM [Purchase Invoice Item List] WHERE [Invoice Code] = @p0", CStr(id)).Rows(0)(0))
        Assert.Equal({"Purchase Item Return", 10}, stock(rice))
        Assert.Equal({"Purchase Invoice Deleted", 472.0, DBNull.Value, 1000.0}, ledger())

        ' A purchase saved with no lines is removed as well.
        id = db.Insert("INSERT INTO [Purchase Invoice] ([Invoice ID], [Vendor Name], [Company Code]) VALUES ('P-101', @p0, @p1)", supplier.ToString, _CompanyCode)
        list = New frm_Purchase_Invoice
        Show(list, Focus(list.GridView1, 1), Click("Remove"), Yes("Are you sure want to delete invoice?"), Function(f) list.GridView1.DataRowCount = 0)
        Assert.Equal(0, db.Query("SELECT COUNT(*) FROM [Purchase Invoice] WHERE id = @p0", id).Rows(0)(0))
    End Sub

    ''' <summary>A step answering the save dialog with the file's path typed as its name.</summary>
    Private Shared Function SaveAs(file As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim name = f.Controls.OfType(Of ComboBox)().SingleOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   If f.Text <> "Save File" OrElse name Is Nothing Then Return False
                   name.Text = file
                   DialogAnswers.Press(CType(f.AcceptButton, Button))
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub GSTR_3B_writes_the_months_sales_and_purchases_to_the_workbook()
        Dim customer = Business("Gujarat")
        Sale(customer)
        Sale(customer, "October")
        db.Insert("INSERT INTO [Purchase Invoice] ([Vendor Name], [Total Taxable], [Total IGST], [Total SGST], [Total CGST], [Total CESS], Month, Year, [Company Code]) VALUES (@p0, 200, 36, 0, 0, 0, 'November', 2017, @p1)", CStr(Business("Kerala")), _CompanyCode)
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xlsx")

        ' As the B item of the return view opens it for November 2017; OK once loaded, then the file written.
        Run(Sub() Child(New frmGSTR_3_B("November", 2017), False),
            SaveAs(file),
            Function(f) TypeOf f Is frmGSTR_3_B AndAlso CType(f, frmGSTR_3_B).SimpleButton1.Enabled AndAlso Press(CType(f, frmGSTR_3_B).SimpleButton1),
            Step_(Of frmActions)(Sub(f) f.Close()))

        Using stream = IO.File.OpenRead(file)
            Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook(stream)
            ' Each sheet: its header, then one row (of the month only): the sums, the role and the state.
            Dim sheet = Function(name As String) Enumerable.Range(0, 3).Select(Function(r) book.GetSheet(name).GetRow(r)?.Cells.Select(Function(c) c.ToString()))
            Assert.Equal({"300", "0", "27", "27", "0", "Business", "Gujarat"}, sheet("3.1 Outward Supplies")(1))
            Assert.Null(sheet("3.1 Outward Supplies")(2))
            Assert.Equal({"Business", "36", "0", "0", "0", "200"}, sheet("4 Eligible ITC")(1))
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub The_GSTR_1_JSON_of_All_months_holds_the_invoices_of_the_whole_year()
        Dim customer = Business("Kerala")
        For Each name In {"October", "November"}
            db.Insert("INSERT INTO [Sale Invoice Item List] ([Invoice Code], Quantity, [Taxable Values], IGST, [IGST Amt.]) VALUES (@p0, 1, 100, 18, 18)", Sale(customer, name))
        Next
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".json")

        ' As the return view's Json item opens it with All picked in its Months bar.
        Run(Sub() Child(New frmGSTR_1_Json("", 2017, "Json"), False), SaveAs(file))

        Dim json = Newtonsoft.Json.Linq.JObject.Parse(IO.File.ReadAllText(file))
        IO.File.Delete(file)
        Assert.Equal("2017", json("fp").ToString)
        ' Both invoices (numbered alike, so summed as one): 100 taxable from each month.
        Assert.Equal(200.0, CDbl(json("b2b").Single()("inv").Single()("itms").Single()("itm_det")("txval")))
    End Sub

    <Fact>
    Public Sub The_report_designer_saves_a_changed_label_into_the_layout_the_invoice_prints_with()
        Dim layout = Path.Combine("Report", "Sale Invoice.repx")
        Dim shipped = IO.File.ReadAllBytes(layout)
        Try
            ' Workshop > Sale Invoice on the main window; the title picked in the list, retitled and saved.
            Run(Sub() MitaTix.My.MyProject.Forms.Startup.BarButtonItem164.PerformClick(),
                Step_(Of Rpt_Devloper)(Sub(f)
                                           f.ListBoxControl1.SelectedIndex = Enumerable.Range(0, f.ListBoxControl1.Items.Count).First(Function(i) f.ListBoxControl1.Items(i).ToString().EndsWith("/ lblTitle"))
                                           CType(f.PropertyGrid1.SelectedObject, XRLabel).Text = "Bill of Supply"
                                           f.SimpleButton1.PerformClick()
                                       End Sub))

            Dim saved = XtraReport.FromFile(layout, True).Bands.Cast(Of Band).SelectMany(Function(b) b.Controls.Cast(Of XRControl))
            Assert.Equal("Bill of Supply", saved.OfType(Of XRLabel).Single(Function(c) c.Name = "lblTitle").Text)
        Finally
            IO.File.WriteAllBytes(layout, shipped)
        End Try
    End Sub

    ''' <summary>Presses the button (posted, see DialogAnswers.Press); True, as an answer that acted.</summary>
    Private Shared Function Press(button As Button) As Boolean
        DialogAnswers.Press(button)
        Return True
    End Function
End Class
