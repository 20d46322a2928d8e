Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports MitaTix

''' <summary>
''' The receipt and expense jobs: their notify forms (the message to the company's SMS URL, the mail to
''' its mail host, both at a listener of the test), the expense categories and the template chooser,
''' each opened as its caller opens it; each test keeps to its own company.
''' </summary>
<Collection("Database")>
Public Class ReceiptsAndExpensesTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
        _CompanyCode = Insert("INSERT INTO Company (CompanyName, CompanyState, [New Receipt Last], [New Expense Last]) VALUES ('Shop', 'Goa', 4, 6)")
        _CompayName = "Shop" : _CompanyState = "Goa" : _NewReceiptPrefix = "RC" : _NewExpensePrefix = "EX-" : _InvoiceLength = 3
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

    ''' <summary>A customer with a mobile number and a mail address, and a bank of the company.</summary>
    Private Function Parties() As Integer()
        Return {Insert("INSERT INTO Business ([Business Name], [User Name], State, Role, Mobile, [Email ID], [Company Code]) VALUES ('Asha Stores', 'Asha', 'Goa', 'Business', '(98) 765-4321', 'asha@shop.test', @p0)", _CompanyCode),
                Insert("INSERT INTO Banks ([Bank Name], [A/C No], [Company Code]) VALUES ('State Bank', '1234', @p0)", _CompanyCode)}
    End Function

    ''' <summary>Answers the message boxes with their first button and keeps their texts.</summary>
    Private Shared Function Messages(texts As List(Of String)) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.AcceptButton Is Nothing OrElse Not {"Message", "Attention!", "Error"}.Contains(f.Text) Then Return False
                   texts.Add(f.Text & ": " & DialogAnswers.Find(Of Label)(f).Text)
                   f.AcceptButton = Nothing
                   DialogAnswers.Press(DialogAnswers.Find(Of Button)(f))
                   Return True
               End Function
    End Function

    ''' <summary>Answers the forms with the steps in turn: each step is offered the open forms until it acts on one.</summary>
    Private Shared Function InTurn(ParamArray steps As Func(Of Form, Boolean)()) As Func(Of Form, Boolean)
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        Return Function(f) todo.Count > 0 AndAlso todo.Peek()(f) AndAlso todo.Dequeue() IsNot Nothing
    End Function

    ''' <summary>A step acting on the form of that type once it is offered.</summary>
    Private Shared Function [On](Of T As Form)(act As Func(Of T, Boolean)) As Func(Of Form, Boolean)
        Return Function(f) TypeOf f Is T AndAlso act(CType(f, T))
    End Function

    ''' <summary>Presses the button (posted, see DialogAnswers.Press); True, as an answer that acted.</summary>
    Private Shared Function Press(button As Button) As Boolean
        DialogAnswers.Press(button)
        Return True
    End Function

    ''' <summary>Presses the lookup's + button, as a user adds a new entry to its list.</summary>
    Private Shared Function PressPlus(lookup As DevExpress.XtraEditors.LookUpEdit) As Boolean
        Return Press(lookup.Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, DevExpress.XtraEditors.Controls.EditorButton).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus))
    End Function

    ''' <summary>Types the name into the flyout's editor once it shows, then presses the flyout's button.</summary>
    Private Shared Function Name(editor As DevExpress.XtraEditors.TextEdit, buttons As Control, text As String) As Boolean
        If Not editor.Visible Then Return False
        editor.EditValue = text
        Return Press(DialogAnswers.Find(Of Button)(buttons))
    End Function

    <Fact>
    Public Sub A_receipt_sent_as_a_message_reaches_the_companys_SMS_URL_with_the_customers_number_and_the_filled_template()
        Dim ids = Parties()
        Dim receipt = Insert("INSERT INTO Receipt ([Business Name], Date, Amount, [Payment Method], [Receipt Number], [Account Name], [Company Code]) VALUES (@p0, '2024-03-05', 300, 'Cash', 'RC005', @p1, @p2)", ids(0), ids(1).ToString, _CompanyCode)
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim sent As String = Nothing
        Using gateway As New HttpListener, answers As New DialogAnswers(Messages(New List(Of String)), 30)
            gateway.Prefixes.Add("http://127.0.0.1:" & port & "/")
            gateway.Start()
            gateway.BeginGetContext(Sub(r)
                                        Dim context = gateway.EndGetContext(r)
                                        sent = context.Request.HttpMethod & " " & Uri.UnescapeDataString(context.Request.Url.PathAndQuery)
                                        context.Response.Close()
                                    End Sub, Nothing)
            ' The company's SMS URL, as SMS Manager keeps it.
            _SMSAPI = "http://127.0.0.1:" & port & "/send?to=<MOBNO>&text=<MSG>"
            ' As the receipt list's Send Message does.
            Child(New frmReceiptNotify(receipt, NotifyMode.SMS, Nothing), False)
            Assert.False(answers.TimedOut)
        End Using

        Assert.Equal("GET /send?to=98 7654321&text=Dear Asha, we have received 300 by Cash on " & #3/5/2024#.ToShortDateString & ", receipt RC005. Shop" & vbLf & vbLf & "Sent By- Example Company", sent.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub An_expense_voucher_is_mailed_through_the_companys_mail_host()
        Dim ids = Parties()
        Dim expense = Insert("INSERT INTO tblExpenses (Date, InvoiceID, [Business/Customer], Amount, [Payment Method], [My Bank], Type, [Expense ID], [Company Code]) VALUES ('2024-03-05', 'P-7', @p0, 1000, 'Bank', @p1, 'Purchase', 'EX-007', @p2)", ids(0).ToString, ids(1).ToString, _CompanyCode)
        ' The company's mail host: an address of this machine the test listens at, on the port the program uses.
        Dim pick As New Random, host As New IPAddress({127, CByte(pick.Next(1, 255)), CByte(pick.Next(1, 255)), CByte(pick.Next(1, 255))})
        Dim said As New List(Of String), texts As New List(Of String)
        Dim server As New TcpListener(host, 587)
        server.Start()
        Using answers As New DialogAnswers(Messages(texts), 30)
            server.BeginAcceptTcpClient(Sub(r)
                                            Using client = server.EndAcceptTcpClient(r), stream = client.GetStream(), reader As New StreamReader(stream), writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                                writer.WriteLine("220 mail.test")
                                                said.Add(reader.ReadLine())
                                                writer.WriteLine("250-mail.test" & vbCrLf & "250 STARTTLS")
                                                said.Add(reader.ReadLine())
                                            End Using
                                        End Sub, Nothing)
            _EmailHost = host.ToString : _From = "office@shop.test" : _EmailDisplayName = "Shop"
            ' As the expense list's Mail does: the voucher as PDF, then the notify form.
            Dim report = DevExpress.XtraReports.UI.XtraReport.FromFile("Report\rptExpenses.repx", True)
            report.FilterString = "id=" & expense
            Dim pdf As New MemoryStream
            report.ExportToPdf(pdf)
            pdf.Seek(0, SeekOrigin.Begin)
            Assert.Equal(DialogResult.No, Child(New frmExprensesNotify(expense, NotifyMode.Email, pdf), False))
            ' The failure is told once the form has closed.
            Dim deadline = Now.AddSeconds(20)
            While texts.Count = 0 AndAlso Now < deadline
                Application.DoEvents()
            End While
        End Using
        server.Stop()

        Assert.StartsWith("EHLO ", said(0))
        Assert.Equal("STARTTLS", said(1))
        ' The secure connection the server offered never comes, so the mail is not sent.
        Assert.Equal({"Error: We encounter an error! Please send us report now!"}, texts)
    End Sub

    <Fact>
    Public Sub An_expense_category_is_made_of_a_new_main_and_a_new_sub_category()
        Dim listed = -1
        Using answers As New DialogAnswers(InTurn(
            [On](Of frmGroup_Category)(Function(f) Press(f.SimpleButton1)),
            [On](Of frmAddCategory)(Function(f) PressPlus(f.LookUpEdit1)),
            [On](Of frmAddCategory)(Function(f) Name(f.TextEdit1, f.WindowsUIButtonPanel1, "Travel")),
            [On](Of frmAddCategory)(Function(f) f.LookUpEdit1.Text = "Travel" AndAlso PressPlus(f.LookUpEdit2)),
            [On](Of frmAddCategory)(Function(f) Name(f.TextEdit2, f.WindowsUIButtonPanel2, "Taxi")),
            [On](Of frmAddCategory)(Function(f) f.LookUpEdit2.Text = "Taxi" AndAlso Press(f.SimpleButton1)),
            [On](Of frmGroup_Category)(Function(f)
                                           If f.GridView1.DataRowCount = 0 Then Return False
                                           listed = f.GridView1.DataRowCount
                                           Return Press(f.SimpleButton2)
                                       End Function)), 30)
            ' As the expense list's Category does.
            Child(New frmGroup_Category, False)
            Assert.False(answers.TimedOut)
        End Using

        Assert.Equal(1, listed)
        Dim row = Query("SELECT m.[Master Category], s.[Sub Category] FROM ExpensesOfCategory c JOIN [Master Category] m ON m.id = c.[Master Category] JOIN [Sub Category] s ON s.id = c.[Sub Category] " &
                        "WHERE c.[Company Code] = @p0 AND m.[Company Code] = @p0 AND s.[Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Travel", "Taxi"}, row.ItemArray)
    End Sub

    <Fact>
    Public Sub More_Template_opens_the_chosen_template_in_its_workshop()
        Dim templates As String() = Nothing, title As String = Nothing, text As String = Nothing
        Using answers As New DialogAnswers(InTurn(
            Function(f)
                Dim chooser = DialogAnswers.Find(Of frmTemplates)(f)
                If chooser Is Nothing Then Return False
                templates = chooser.ListBoxControl1.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray()
                chooser.ListBoxControl1.SelectedItem = "EMAIL Receipt"
                Return Press(chooser.SimpleButton1)
            End Function,
            [On](Of Email_WorkShop)(Function(f)
                                        title = f.LabelControl1.Text : text = f.RichTextBox1.Text
                                        f.Close()
                                        Return True
                                    End Function),
            Function(f) DialogAnswers.Find(Of frmTemplates)(f) IsNot Nothing AndAlso Press(DialogAnswers.Find(Of frmTemplates)(f).SimpleButton2)), 30)
            ' The main window's Workshop > More Template.
            MitaTix.My.MyProject.Forms.Startup.BarButtonItem152.PerformClick()
            Assert.False(answers.TimedOut)
        End Using

        Assert.Equal({"EMAIL Business Balance", "EMAIL Expenses", "EMAIL Receipt", "EMAIL Sale Invoice", "SMS Business Balance", "SMS Expenses", "SMS Receipt", "SMS Sale Invoice"}, templates.OrderBy(Function(t) t))
        Assert.Equal("Email Receipt", title)
        Assert.Contains("We have received [Amount] by [Payment Method] on [Date], receipt number [Receipt Number].", text)
    End Sub

    <Fact>
    Public Sub A_local_expense_paid_in_cash_credits_the_payee_and_with_Add_Debit_Also_debits_it_at_once()
        Dim ids = Parties()
        Insert("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], Credit, [Closing Balance]) VALUES ('Opening', @p0, @p1, 100, 100)", ids(0), _CompanyCode)
        Dim category = Insert("INSERT INTO ExpensesOfCategory ([Master Category], [Sub Category], [Company Code]) VALUES (1, 1, @p0)", _CompanyCode)
        Using answers As New DialogAnswers(InTurn(
            [On](Of frmNew_Expenses)(Function(f)
                                         f.LookUpEdit1.EditValue = ids(0)
                                         f.AmountTextEdit.EditValue = 500
                                         f.ComboBoxEdit2.EditValue = "Cash"
                                         f.CheckEdit3.Checked = True
                                         f.MasterCategoryGridLookUpEdit.EditValue = category
                                         Return Press(f.DropDownButton1)
                                     End Function)), 30)
            ' As the expense list's New > Local Expense opens it.
            Child(New frmNew_Expenses(""), False)
            Assert.False(answers.TimedOut)
        End Using
        Dim e = Query("SELECT [Expense ID], [Business/Customer], Amount, Type, Category, [Adjust Credit/Debit], [Payment Method], [My Bank] FROM tblExpenses WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"EX-007", ids(0).ToString, 500.0, "Local", category, True, "Cash", DBNull.Value}, e.ItemArray)
        Dim l = Query("SELECT Type, [Doc No], Credit, Debit, [Closing Balance] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id", ids(0)).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
        Assert.Equal({"Opening  100  100", "Expenses EX-007 500  600", "Expenses EX-007  500 100"}, l)
    End Sub
End Class
