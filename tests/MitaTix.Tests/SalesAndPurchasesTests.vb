Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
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
        _CompanyCode = Insert("INSERT INTO Company (CompanyName, CompanyState, [Company GST-Tin]) VALUES ('Shop', 'Gujarat', '24AAAAA0000A1Z5')")
        _CompanyState = "Gujarat" : _CompanyGSTTin = "24AAAAA0000A1Z5" : _InvoiceLength = 3
    End Sub

    Private Function Query(sql As String, ParamArray values As Object()) As DataTable
        Using adapter As New SqlDataAdapter(sql, db.ConnectionString), result As New DataTable
            For i = 0 To values.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            adapter.Fill(result)
            Return result
        End Using
    End Function

    Private Function Insert(sql As String, ParamArray values As Object()) As Integer
        Return Query(sql & "; SELECT CONVERT(int, SCOPE_IDENTITY())", values).Rows(0)(0)
    End Function

    ''' <summary>A business of that state with 1000 on its ledger.</summary>
    Private Function Business(state As String, Optional mobile As String = Nothing) As Integer
        Dim id = Insert("INSERT INTO Business ([Business Name], [User Name], State, Role, [GST Tin], Mobile, [Company Code]) VALUES (@p0, @p0, @p1, 'Business', @p2, @p3, @p4)",
                        state & " Traders", state, "GST-" & state, If(mobile, CObj(DBNull.Value)), _CompanyCode)
        Insert("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], [Closing Balance]) VALUES ('Opening', @p0, @p1, 1000)", id, _CompanyCode)
        Return id
    End Function

    ''' <summary>An item at 18% GST bought at 100, with 10 in stock.</summary>
    Private Function Item(name As String) As Integer
        Dim id = Insert("INSERT INTO Item ([Item Name], Type, [HSN/SAC], IGST, CGST, SGST, CESS, Discount, [Purchase Price], [Purchase Include Tax], [Company Code]) VALUES (@p0, 'Goods', '1006', 18, 9, 9, 0, 0, 100, 0, @p1)", name, _CompanyCode)
        Insert("INSERT INTO tblinventoryledger (Item, Available, Type) VALUES (@p0, 10, 'Opening')", id)
        Return id
    End Function

    ''' <summary>
    ''' Runs the caller's code and answers the forms it opens with the steps in turn (each offered the open forms, topmost
    ''' first, until it acts on one); message boxes are answered with their first button. Returns their texts; an error
    ''' box fails the test.
    ''' </summary>
    Private Shared Function Run(caller As Action, ParamArray steps As Func(Of Form, Boolean)()) As List(Of String)
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        Dim messages As New List(Of String)
        Dim failure As Exception = Nothing
        Using answers As New DialogAnswers(
            Function(f)
                If {"Message", "Attention!", "Error"}.Contains(f.Text) Then
                    If f.AcceptButton Is Nothing Then Return False
                    messages.Add(f.Text & ": " & DialogAnswers.Find(Of Label)(f).Text)
                    f.AcceptButton = Nothing
                    DialogAnswers.Press(DialogAnswers.Find(Of Button)(f))
                    Return True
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
        Assert.DoesNotContain(messages, Function(m) m.StartsWith("Error"))
        Return messages
    End Function

    ''' <summary>A step acting on the open form of that type.</summary>
    Private Shared Function Step_(Of T As Form)(act As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If TypeOf f IsNot T Then Return False
                   act(CType(f, T))
                   Return True
               End Function
    End Function

    ' The purchase invoice, as the list's New and the main window's New Purchase open it.

    ''' <summary>A new purchase of the items (one each, the first one twice) from the supplier, saved. Returns its id.</summary>
    Private Function Bought(supplier As Integer, ParamArray items As Integer()) As Integer
        Dim steps As New List(Of Func(Of Form, Boolean)) From {
            Step_(Of New_Purchase_Invoice)(Sub(f)
                                               f.TextEdit2.EditValue = supplier
                                               f.TextEdit1.EditValue = "P-100"
                                           End Sub)}
        For Each id In items
            steps.Add(Step_(Of New_Purchase_Invoice)(Sub(f)
                                                         f.WindowsUIButtonPanel1.Controls.OfType(Of Button)().First(Function(b) b.Text = "New Item").PerformClick()
                                                         DialogAnswers.Find(Of SearchLookUpEdit)(f.GridControl1).EditValue = id
                                                     End Sub))
        Next
        steps.Add(Step_(Of New_Purchase_Invoice)(Sub(f)
                                                     f.GridView1.FocusedRowHandle = 0
                                                     f.GridView1.FocusedColumn = f.colQuantity
                                                     f.GridView1.ShowEditor()
                                                     DialogAnswers.Find(Of SpinEdit)(f.GridControl1).EditValue = 2D
                                                     f.GridView1.FocusedColumn = f.col1rate
                                                 End Sub))
        steps.Add(Step_(Of New_Purchase_Invoice)(Sub(f) f.BarButtonItem1.PerformClick()))
        Run(Sub() Child(New New_Purchase_Invoice(Mode.NewRow), True), steps.ToArray())
        Return Query("SELECT MAX(id) FROM [Purchase Invoice] WHERE [Company Code] = @p0", _CompanyCode).Rows(0)(0)
    End Function

    Private Shared Function Rounded(row As DataRow, ParamArray columns As String()) As Double()
        Return columns.Select(Function(c) Math.Round(CDbl(row(c)), 2)).ToArray()
    End Function

    <Fact>
    Public Sub A_purchase_from_the_company_state_is_saved_with_CGST_and_SGST_its_stock_and_the_suppliers_credit()
        Dim supplier = Business("Gujarat"), rice = Item("Rice"), oil = Item("Oil")
        Dim id = Bought(supplier, rice, oil)

        Dim head = Query("SELECT * FROM [Purchase Invoice] WHERE id = @p0", id).Rows(0)
        Assert.Equal({"P-100", CStr(supplier), "GST-Gujarat", "Business", Date.Today.ToString("MMMM", Globalization.CultureInfo.InvariantCulture)}, {head("Invoice ID"), head("Vendor Name"), head("GST Tin"), head("Role"), head("Month")})
        ' Rice 2 x 100 and Oil 1 x 100: 300 taxable, 27 CGST and 27 SGST.
        Assert.Equal({300.0, 54.0, 27.0, 27.0, 0.0, 354.0}, Rounded(head, "Total Taxable", "Total Tax", "Total CGST", "Total SGST", "Total IGST", "Grand Total"))
        Dim lines = Query("SELECT * FROM [Purchase Invoice Item List] WHERE [Invoice Code] = @p0 ORDER BY id", CStr(id)).Rows
        Assert.Equal({CStr(rice), CStr(oil)}, lines.Cast(Of DataRow).Select(Function(r) r("Item")))
        Assert.Equal({2.0, 200.0, 18.0, 18.0, 0.0, 236.0, 2.0}, Rounded(lines(0), "Quantity", "Taxable Values", "CGST Amt.", "SGST Amt.", "IGST Amt.", "Total Amt.", "Last Quantity"))

        Dim stock = Query("SELECT TOP 1 Type, [Doc No], Purchased, Available FROM tblinventoryledger WHERE Item = @p0 ORDER BY id DESC", rice).Rows(0)
        Assert.Equal({"Purchase", "P-100", 2, 12}, stock.ItemArray)
        Dim ledger = Query("SELECT TOP 1 Type, [Doc No], Credit, [Closing Balance] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id DESC", supplier).Rows(0)
        Assert.Equal({"Purchase Item", "P-100", 354.0, 1354.0}, ledger.ItemArray)
    End Sub

    <Fact>
    Public Sub A_purchase_from_another_state_is_taxed_IGST()
        Dim id = Bought(Business("Kerala"), Item("Rice"))

        Dim head = Query("SELECT * FROM [Purchase Invoice] WHERE id = @p0", id).Rows(0)
        Assert.Equal({200.0, 36.0, 0.0, 0.0, 36.0, 236.0}, Rounded(head, "Total Taxable", "Total Tax", "Total CGST", "Total SGST", "Total IGST", "Grand Total"))
    End Sub
    ' The notices of a sale invoice.

    ''' <summary>A sale invoice of 354 to the customer, due on 20 Nov 2017. Returns its id.</summary>
    Private Function Sale(customer As Integer) As Integer
        Return Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Invoice Date], [Due Date], [Business Name], [Grand Total], [Total Taxable], Month, Year, [Company Code]) VALUES ('INV-5', '2017-11-05', '2017-11-20', @p0, 354, 300, 'November', 2017, @p1)", CStr(customer), _CompanyCode)
    End Function

    <Fact>
    Public Sub Send_Message_sends_the_filled_template_to_the_customers_mobile_through_the_SMS_URL()
        Dim invoice = Sale(Business("Gujarat", "(987)654-3210"))
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Using gateway As New Net.HttpListener
            gateway.Prefixes.Add("http://127.0.0.1:" & port & "/")
            gateway.Start()
            Dim request = gateway.GetContextAsync().ContinueWith(Function(t)
                                                                    t.Result.Response.Close()
                                                                    Return t.Result.Request.QueryString
                                                                End Function)
            _SMSAPI = "http://127.0.0.1:" & port & "/send?to=<MOBNO>&text=<MSG>"
            _CompayName = "Shop"
            ' What the sale invoice list's Send Message does for the focused invoice.
            Run(Sub() Child(New frmsaleinvoicenotify(invoice, NotifyMode.SMS, Nothing), False))

            Assert.True(request.Wait(5000))
            Assert.Equal("9876543210", request.Result("to"))
            ' The dates as the notify form's grid shows them (the short date).
            Assert.Equal($"Dear Gujarat Traders, invoice INV-5 of {#11/5/2017#:d} for 354 is due on {#11/20/2017#:d}. Shop", request.Result("text").Split(ControlChars.Lf)(0).TrimEnd())
        End Using
    End Sub

    ' The GST returns.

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
        Dim customer = Business("Gujarat"), supplier = Business("Kerala")
        Sale(customer)
        Insert("UPDATE [Sale Invoice] SET [Total IGST] = 0, [Total CGST] = 27, [Total SGST] = 27, [Total CESS] = 0 WHERE [Company Code] = @p0", _CompanyCode)
        Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Business Name], [Total Taxable], Month, Year, [Company Code]) VALUES ('INV-4', @p0, 999, 'October', 2017, @p1)", CStr(customer), _CompanyCode)
        Insert("INSERT INTO [Purchase Invoice] ([Invoice ID], [Vendor Name], [Total Taxable], [Total IGST], [Total SGST], [Total CGST], [Total CESS], Month, Year, [Company Code]) VALUES ('P-1', @p0, 200, 36, 0, 0, 0, 'November', 2017, @p1)", CStr(supplier), _CompanyCode)
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xlsx")

        ' As the B item of the return view opens it for November 2017; OK once loaded, then the file written.
        Run(Sub() Child(New frmGSTR_3_B("November", 2017), False),
            SaveAs(file),
            Function(f) TypeOf f Is frmGSTR_3_B AndAlso CType(f, frmGSTR_3_B).SimpleButton1.Enabled AndAlso Press(CType(f, frmGSTR_3_B).SimpleButton1),
            Step_(Of frmActions)(Sub(f) f.Close()))

        Using stream = IO.File.OpenRead(file)
            Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook(stream)
            Dim sheet = Function(name As String) Enumerable.Range(0, 2).Select(Function(r) book.GetSheet(name).GetRow(r)).Select(Function(r) String.Join(" ", r.Cells.Select(Function(c) c.ToString())))
            Assert.Equal({"Total Taxable Total IGST Total SGST Total CGST Total Cess Role State", "300 0 27 27 0 Business Gujarat"}, sheet("3.1 Outward Supplies"))
            Assert.Equal("Business 36 0 0 0 200", sheet("4 Eligible ITC")(1))
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub The_GSTR_1_JSON_of_All_months_holds_the_invoices_of_the_whole_year()
        Dim customer = Business("Kerala")
        For Each name In {"October", "November"}
            Dim id = Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Invoice Date], [Business Name], Month, Year, [Grand Total], [Company Code]) VALUES (@p0, '2017-10-03', @p1, @p0, 2017, 118, @p2)", name, CStr(customer), _CompanyCode)
            Insert("INSERT INTO [Sale Invoice Item List] ([Invoice Code], [HSN/SAC], Quantity, [Taxable Values], IGST, [IGST Amt.], [Total Amt.]) VALUES (@p0, '1006', 1, 100, 18, 18, 118)", id)
        Next
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".json")

        ' As the return view's Json item opens it with All picked in its Months bar.
        Run(Sub() Child(New frmGSTR_1_Json("", 2017, "Json"), False), SaveAs(file))

        Dim json = Newtonsoft.Json.Linq.JObject.Parse(IO.File.ReadAllText(file))
        IO.File.Delete(file)
        Assert.Equal("2017", json("fp").ToString)
        Assert.Equal({"October", "November"}, json("b2b").Single()("inv").Select(Function(i) i("inum").ToString))
    End Sub

    <Fact>
    Public Sub The_report_designer_saves_a_changed_label_into_the_layout_the_invoice_prints_with()
        Dim layout = Path.Combine("Report", "Sale Invoice.repx")
        Dim shipped = IO.File.ReadAllBytes(layout)
        Try
            Dim name As String = Nothing
            ' Workshop > Sale Invoice on the main window, then the first label picked in the list, retitled and saved.
            Run(Sub() MitaTix.My.MyProject.Forms.Startup.BarButtonItem164.PerformClick(),
                Step_(Of Rpt_Devloper)(Sub(f)
                                           Dim label = Enumerable.Range(0, f.ListBoxControl1.Items.Count).Select(Function(i)
                                                                                                                   f.ListBoxControl1.SelectedIndex = i
                                                                                                                   Return TryCast(f.PropertyGrid1.SelectedObject, DevExpress.XtraReports.UI.XRLabel)
                                                                                                               End Function).First(Function(l) l IsNot Nothing)
                                           name = label.Name
                                           label.Text = "Bill of Supply"
                                           f.SimpleButton1.PerformClick()
                                       End Sub))

            Dim saved = DevExpress.XtraReports.UI.XtraReport.FromFile(layout, True)
            Assert.Equal("Bill of Supply", saved.Bands.Cast(Of DevExpress.XtraReports.UI.Band).SelectMany(Function(b) b.Controls.Cast(Of DevExpress.XtraReports.UI.XRControl)).OfType(Of DevExpress.XtraReports.UI.XRLabel).Single(Function(c) c.Name = name).Text)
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
