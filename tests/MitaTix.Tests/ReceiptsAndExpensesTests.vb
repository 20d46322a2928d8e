Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports MitaTix

''' <summary>
''' The receipt and expense jobs, through the Receipt and Expense lists as Startup shows them (see
''' JoinedCommandsTests.Run): a message goes to the company's SMS URL and a mail to its mail host, both a
''' listener of the test; and the template chooser of the main window.
''' </summary>
Partial Public Class JoinedCommandsTests

    ''' <summary>A step focusing the first card of the list once it shows that many.</summary>
    Private Shared Function FirstCard(view As DevExpress.XtraGrid.Views.Base.ColumnView, count As Integer) As Func(Of Boolean)
        Return Function()
                   If view.RowCount <> count Then Return False
                   view.FocusedRowHandle = 0
                   Return True
               End Function
    End Function

    ''' <summary>An expense category of the company: a new main and a new sub category paired (the pairing's id).</summary>
    Private Function ExpenseCategory(main As String, [sub] As String) As Object
        Return Value("INSERT INTO [Master Category] ([Master Category], [Company Code]) VALUES (@p0, @p2); INSERT INTO [Sub Category] ([Sub Category], [Company Code]) VALUES (@p1, @p2); " &
                     "INSERT INTO ExpensesOfCategory ([Master Category], [Sub Category], [Company Code]) VALUES ((SELECT MAX(id) FROM [Master Category]), (SELECT MAX(id) FROM [Sub Category]), @p2); SELECT SCOPE_IDENTITY()", main, [sub], _CompanyCode)
    End Function

    ''' <summary>A step waiting for the screen's own ribbon page (made after this call; an earlier screen's page stays selected until then).</summary>
    Private Shared Function OwnPage() As Func(Of Boolean)
        Dim ribbon = MitaTix.My.MyProject.Forms.Startup.RibbonControl1, earlier = ribbon.SelectedPage
        Return Function() ribbon.SelectedPage IsNot earlier
    End Function

    ''' <summary>A step clicking the command of that caption made after this call (a list page's drop-down items are made with the main window's bar manager).</summary>
    Private Shared Function Command(caption As String) As Func(Of Boolean)
        Dim items = MitaTix.My.MyProject.Forms.Startup.RibbonControl1.Manager.Items, known = items.Count
        Return Function()
                   Dim item = items.Cast(Of BarItem)().Skip(known).FirstOrDefault(Function(i) i.Caption = caption)
                   Return item IsNot Nothing AndAlso Click(item)()
               End Function
    End Function

    <Fact>
    Public Sub Send_Message_on_the_Receipt_list_calls_the_companys_SMS_URL_with_the_customers_number_and_the_filled_template()
        Dim business = Customer()
        Value("UPDATE Business SET Mobile = '(98) 765-4321' WHERE id = @p0; SELECT 0", business)
        Value("INSERT INTO Receipt ([Business Name], Date, Amount, [Payment Method], [Receipt Number], [Account Name], [Company Code]) VALUES (@p0, '2024-03-05', 300, 'Cash', 'RC005', @p1, @p2); SELECT 0", business, Bank().ToString, _CompanyCode)
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim sent As String = Nothing
        Using gateway As New HttpListener
            gateway.Prefixes.Add("http://127.0.0.1:" & port & "/")
            gateway.Start()
            gateway.BeginGetContext(Sub(r)
                                        Dim context = gateway.EndGetContext(r)
                                        sent = context.Request.HttpMethod & " " & Uri.UnescapeDataString(context.Request.Url.PathAndQuery)
                                        context.Response.Close()
                                    End Sub, Nothing)
            ' The company's SMS URL, as SMS Manager keeps it.
            _SMSAPI = "http://127.0.0.1:" & port & "/send?to=<MOBNO>&text=<MSG>" : _CompayName = "Shop"
            Dim list As New Receipt
            Run(list, OwnPage(), FirstCard(list.TileView1, 1), Press("Send" & vbCrLf & "Message"), Function() sent IsNot Nothing AndAlso Closed(Of frmReceiptNotify)()())
        End Using

        Assert.Equal("GET /send?to=98 7654321&text=Dear Asha, we have received 300 by Cash on " & #3/5/2024#.ToShortDateString & ", receipt RC005. Shop" & vbLf & vbLf & "Sent By- Example Company", sent.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub Edit_on_the_Receipt_list_posts_only_the_change_of_the_amount_to_both_ledgers()
        Dim business = Customer(), account = Bank()
        Dim receipt = Value("INSERT INTO Receipt ([Business Name], Date, Amount, [Payment Method], [Receipt Number], [Account Name], [Company Code]) VALUES (@p0, '2024-03-05', 300, 'Cash', 'RC005', @p1, @p2); SELECT SCOPE_IDENTITY()", business, account.ToString, _CompanyCode)
        Dim list As New Receipt
        Run(list, OwnPage(), FirstCard(list.TileView1, 1), Press("Edit"),
            Fill(Of New_Receipt)(Sub(f) f.AmountSpinEdit.EditValue = 250D, Function(f) f.SimpleButton1),
            Closed(Of New_Receipt)())

        Assert.Equal({"Payment", "RC005", DBNull.Value, 50.0, 950.0}, Ledger("Business Balance Ledger", "Identy", business))
        Assert.Equal({"Payment", "RC005", DBNull.Value, 50.0, 4950.0}, Ledger("Bank Balance Ledger", "identy", account))
        Assert.Equal(250.0, Value("SELECT Amount FROM Receipt WHERE id = @p0", receipt))
    End Sub

    <Fact>
    Public Sub A_local_expense_from_the_Expense_list_credits_the_payee_and_with_Add_Debit_Also_debits_it_at_once()
        _NewExpensePrefix = "EX-"
        Value("UPDATE Company SET [New Expense Last] = 6 WHERE id = @p0; SELECT 0", _CompanyCode)
        Dim business = Customer()
        Dim category = ExpenseCategory("Travel", "Taxi")
        Dim list As New frmExpanses
        Dim escaped = False, combo = Function(f As frmNew_Expenses) f.MasterCategoryGridLookUpEdit.Controls.OfType(Of Button)().Single()
        ' The Date box shows the date Load put in the new row; then the category's drop-down is opened.
        Run(list, Command("Local Expense"),
            Fill(Of frmNew_Expenses)(Sub(f) Assert.Equal(Now.Date.ToString("d"), f.DateDateEdit.Controls.OfType(Of TextBox)().Single().Text), combo),
            Function()
                ' Escape in the category's drop-down closes it and leaves the focus in the category, free to go on.
                Dim drop = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) TypeOf o.Tag Is DevExpress.XtraEditors.GridLookUpEdit)
                If drop Is Nothing Then Return escaped
                If drop.ContainsFocus AndAlso Not escaped Then
                    ' It shows the category as its view does: the main category it is grouped by, the sub category's name.
                    Assert.Equal({"Travel", "Taxi"}, DialogAnswers.Find(Of DataGridView)(drop).Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
                    escaped = True
                    drop.BeginInvoke(New MethodInvoker(Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(drop, {New KeyEventArgs(Keys.Escape)})))
                End If
                Return False
            End Function,
            Fill(Of frmNew_Expenses)(Sub(f)
                                         Assert.True(f.MasterCategoryGridLookUpEdit.ContainsFocus)
                                         f.AmountTextEdit.Focus()
                                         Assert.True(f.AmountTextEdit.ContainsFocus)
                                         f.LookUpEdit1.EditValue = business
                                         f.AmountTextEdit.EditValue = 500
                                         f.ComboBoxEdit2.EditValue = "Cash"
                                         f.CheckEdit3.Checked = True
                                         f.MasterCategoryGridLookUpEdit.EditValue = category
                                     End Sub, Function(f) f.DropDownButton1),
            Closed(Of frmNew_Expenses)(),
            FirstCard(list.TileView1, 1))

        ' Paid in cash: no bank, so only the payee's ledger moves.
        Assert.Equal({"EX-007", business.ToString, 500.0, "Local", category, True, "Cash", DBNull.Value},
                     db.Query("SELECT [Expense ID], [Business/Customer], Amount, Type, Category, [Adjust Credit/Debit], [Payment Method], [My Bank] FROM tblExpenses WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single().ItemArray)
        Assert.Equal({"Opening    1000", "Expenses EX-007 500  1500", "Expenses EX-007  500 1000"},
                     db.Query("SELECT Type, [Doc No], Credit, Debit, [Closing Balance] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id", business).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        ' Its voucher, loaded and filtered as the list's print does, names the category as the drop-down does.
        Dim voucher = ReportLayoutTests.Layout("rptExpenses")
        voucher.FilterString = "id=" & Value("SELECT id FROM tblExpenses WHERE [Company Code] = @p0", _CompanyCode).ToString
        Assert.Contains("Category,Travel | Taxi", ReportLayoutTests.Csv(voucher))
    End Sub

    <Fact>
    Public Sub Mail_on_the_Expense_list_hands_the_voucher_to_the_companys_mail_host()
        Dim business = Customer()
        Value("UPDATE Business SET [Email ID] = 'asha@shop.test' WHERE id = @p0; SELECT 0", business)
        Value("INSERT INTO tblExpenses (Date, InvoiceID, [Business/Customer], Amount, [My Bank], Type, [Expense ID], [Company Code]) VALUES ('2024-03-05', 'P-7', @p0, 1000, @p1, 'Purchase', 'EX-007', @p2); SELECT 0", business.ToString, Bank().ToString, _CompanyCode)
        ' The company's mail host: this machine, where the test listens on the port the program uses (127.0.0.1: a
        ' sandbox may not reach loopback's other addresses, and the mail would wait out its timeout).
        Dim host = IPAddress.Loopback
        Dim said As New List(Of String), told As String = Nothing
        Dim server As New TcpListener(host, 587)
        server.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        server.Start()
        server.BeginAcceptTcpClient(Sub(r)
                                        Using client = server.EndAcceptTcpClient(r), stream = client.GetStream(), reader As New StreamReader(stream), writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                            writer.WriteLine("220 mail.test")
                                            said.Add(reader.ReadLine())
                                            writer.WriteLine("250-mail.test" & vbCrLf & "250 STARTTLS")
                                            said.Add(reader.ReadLine())
                                        End Using
                                    End Sub, Nothing)
        _EmailHost = host.ToString : _From = "office@shop.test" : _EmailDisplayName = "Shop"
        Dim list As New frmExpanses
        Run(list, OwnPage(), FirstCard(list.TileView1, 1), Press("Mail"),
            Function()
                ' The secure connection the server offered never comes, so the mail is not sent and the error is told.
                Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Error" AndAlso f.Visible)
                If shown Is Nothing Then Return False
                told = DialogAnswers.Find(Of Label)(shown).Text
                DialogAnswers.Press(shown, "Cancel")
                Return True
            End Function)
        server.Stop()

        Assert.StartsWith("EHLO ", said(0))
        Assert.Equal("STARTTLS", said(1))
        Assert.Equal("We encounter an error! Please send us report now!", told)
    End Sub

    <Fact>
    Public Sub Category_on_the_Expense_list_makes_a_category_of_a_new_main_and_a_new_sub_category()
        ExpenseCategory("Food", "Tea")
        Dim list As New frmExpanses, listed = -1
        Dim plus = Function(lookup As DevExpress.XtraEditors.LookUpEdit) lookup.Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, DevExpress.XtraEditors.Controls.EditorButton).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)
        Run(list, OwnPage(), Press("Category"),
            Fill(Of frmGroup_Category)(Sub(f)
                                       End Sub, Function(f) f.SimpleButton1),
            Fill(Of frmAddCategory)(Sub(f)
                                    End Sub, Function(f) plus(f.LookUpEdit1)),
            Fill(Of frmAddCategory)(Sub(f) f.TextEdit1.EditValue = "Travel", Function(f) DialogAnswers.Find(Of Button)(f.WindowsUIButtonPanel1)),
            Fill(Of frmAddCategory)(Sub(f) Assert.Equal("Travel", f.LookUpEdit1.Text), Function(f) plus(f.LookUpEdit2)),
            Fill(Of frmAddCategory)(Sub(f) f.TextEdit2.EditValue = "Taxi", Function(f) DialogAnswers.Find(Of Button)(f.WindowsUIButtonPanel2)),
            Fill(Of frmAddCategory)(Sub(f) Assert.Equal("Taxi", f.LookUpEdit2.Text), Function(f) f.SimpleButton1),
            Closed(Of frmAddCategory)(),
            Fill(Of frmGroup_Category)(Sub(f) listed = f.GridView1.DataRowCount, Function(f) f.SimpleButton2))

        ' A pairing of its own, beside the one the company had.
        Assert.Equal(2, listed)
        Assert.Equal({"Food Tea", "Travel Taxi"}, Rows("SELECT m.[Master Category], s.[Sub Category] FROM ExpensesOfCategory c JOIN [Master Category] m ON m.id = c.[Master Category] JOIN [Sub Category] s ON s.id = c.[Sub Category] " &
                                                     "WHERE c.[Company Code] = @p0 AND m.[Company Code] = @p0 AND s.[Company Code] = @p0 ORDER BY c.id", _CompanyCode))
    End Sub

    <Fact>
    Public Sub More_Template_opens_the_chosen_template_in_its_workshop()
        Dim templates As String() = Nothing, title As String = Nothing, text As String = Nothing
        Dim chooser = Function() Application.OpenForms.Cast(Of Form)().Select(Function(f) DialogAnswers.Find(Of frmTemplates)(f)).FirstOrDefault(Function(c) c IsNot Nothing)
        Run(New Control, Ribbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem152),
            Function()
                If chooser() Is Nothing Then Return False
                templates = chooser().ListBoxControl1.Items.Cast(Of Object).Select(Function(i) i.ToString).OrderBy(Function(t) t).ToArray()
                chooser().ListBoxControl1.SelectedItem = "EMAIL Receipt"
                DialogAnswers.Press(chooser().SimpleButton1)
                Return True
            End Function,
            Fill(Of Email_WorkShop)(Sub(f)
                                        title = f.LabelControl1.Text : text = f.RichTextBox1.Text
                                        f.Close()
                                    End Sub, Function(f) chooser().SimpleButton2),
            Function() chooser() Is Nothing)

        Assert.Equal({"EMAIL Business Balance", "EMAIL Expenses", "EMAIL Receipt", "EMAIL Sale Invoice", "SMS Business Balance", "SMS Expenses", "SMS Receipt", "SMS Sale Invoice"}, templates)
        Assert.Equal("Email Receipt", title)
        Assert.Contains("We have received [Amount] by [Payment Method] on [Date], receipt number [Receipt Number].", text)
    End Sub
End Class
