Imports System.IO
Imports System.Windows.Forms
Imports MitaTix
Imports Newtonsoft.Json.Linq

''' <summary>
''' The jobs of the screens the program called but lacked, each opened as its caller opens it (Child) and used as a user
''' uses it, each test in a company of its own.
''' </summary>
<Collection("Database")>
Public Class MissingScreensTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>A company, as Select_Company sets it; its expenses are numbered EX- after 6.</summary>
    Private Sub Company(gstin As String, state As String)
        ' The insert's returned value becomes the session's company code. A last expense number of
        ' 6, the EX- prefix and an invoice length of 3 are what the expense test turns into EX-007
        ' and a counter of 7.
        _CompanyCode = db.Insert("INSERT INTO Company (CompanyName, [Company GST-Tin], CompanyState, [New Expense Last]) VALUES ('Test', @p0, @p1, 6)", gstin, state)
        ' Sets the session to the same state, GST Tin and numbering as the row just inserted, so
        ' the session and the database describe one company.
        _CompanyState = state : _CompanyGSTTin = gstin : _InvoiceLength = 3 : _NewExpensePrefix = "EX-"
    End Sub

    ''' <summary>Answers the forms with the steps in turn: each step is offered the open forms until it acts on one.</summary>
    Private Shared Function InTurn(ParamArray steps As Func(Of Form, Boolean)()) As Func(Of Form, Boolean)
        ' The queue is captured by the returned lambda, so each call of InTurn gets a sequence of
        ' its own, used up as its steps act.
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        ' With no steps left it answers False. The head step is removed only when it returns True,
        ' so a step that declines stays at the head and is offered the next form. Dequeue hands
        ' back the step itself, never Nothing, so the last term only removes it and keeps the
        ' answer True.
        Return Function(f) todo.Count > 0 AndAlso todo.Peek()(f) AndAlso todo.Dequeue() IsNot Nothing
    End Function

    <Fact>
    Public Sub A_bank_is_added_and_then_edited_from_the_bank_list()
        Company("", "Goa")
        Dim shown As Object = Nothing
        ' There are five steps: Add from the list, fill and save a new bank, focus the one row and
        ' edit it, read the loaded name and add the branch, then close the list.
        Using answers As New DialogAnswers(InTurn(
            Function(f) TypeOf f Is Bank AndAlso Press(CType(f, Bank).SimpleButton1),
            Function(f)
                Dim entry = TryCast(f, Bank_Add_New)
                If entry Is Nothing Then Return False
                entry.BankNameTextEdit.EditValue = "State Bank" : entry.ACNoTextEdit.EditValue = "1234" : entry.IFSCCodeTextEdit.EditValue = "SBIN0001"
                Return Press(entry.SimpleButton1)
            End Function,
            Function(f)
                Dim list = TryCast(f, Bank)
                ' Declines until the list shows exactly one row, the bank just saved. The step
                ' then stays queued and is retried on later forms.
                If list Is Nothing OrElse list.GridView1.DataRowCount <> 1 Then Return False
                list.GridView1.FocusedRowHandle = 0
                Return Press(list.SimpleButton2)
            End Function,
            Function(f)
                Dim entry = TryCast(f, Bank_Add_New)
                If entry Is Nothing Then Return False
                ' Kept to prove that the edit form opened on the saved row rather than blank.
                shown = entry.BankNameTextEdit.EditValue
                entry.BranchNameTextEdit.EditValue = "Panaji"
                Return Press(entry.SimpleButton1)
            End Function,
            Function(f)
                If TypeOf f IsNot Bank Then Return False
                f.Close()
                Return True
            End Function), 30)
            ' As the main window's "Add Bank A/C" opens it.
            Child(New Bank, False)
            ' Checked inside the Using block, while answers is still alive.
            Assert.False(answers.TimedOut)
        End Using

        Assert.Equal("State Bank", shown)
        ' Single() fails if the edit added a second bank instead of updating the first. Branch
        ' Panaji in that one row shows the edit was saved in place.
        Dim bank = db.Query("SELECT [Bank Name], [A/C No], [IFSC Code], [Branch Name] FROM Banks WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"State Bank", "1234", "SBIN0001", "Panaji"}, bank.ItemArray)
    End Sub

    <Fact>
    Public Sub An_expense_pays_a_purchase_from_the_bank()
        Company("", "Goa")
        Dim vendor = db.Insert("INSERT INTO Business ([Business Name], [User Name], State, Role, [Company Code]) VALUES ('Vendor', 'V', 'Goa', 'Business', @p0)", _CompanyCode)
        Dim bank = db.Insert("INSERT INTO Banks ([Bank Name], [Company Code]) VALUES ('State Bank', @p0)", _CompanyCode)
        ' The vendor column holds the vendor's id as text. The purchase's total is 1000.
        Dim purchase = db.Insert("INSERT INTO [Purchase Invoice] ([Invoice ID], [Vendor Name], [Grand Total], [Company Code]) VALUES ('P-7', @p0, 1000, @p1)", vendor.ToString, _CompanyCode)
        Dim category = db.Insert("INSERT INTO ExpensesOfCategory ([Master Category], [Sub Category], [Company Code]) VALUES (1, 1, @p0)", _CompanyCode)
        ' The vendor's ledger starts with a 1000 credit and a closing balance of 1000, which the
        ' expense is expected to bring to 0.
        db.Insert("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], Credit, [Closing Balance]) VALUES ('Purchase Item', @p0, @p1, 1000, 1000)", vendor, _CompanyCode)
        ' The bank starts at 5000, so paying 1000 should leave 4000.
        db.Insert("INSERT INTO [Bank Balance Ledger] (Type, identy, [Company Code], Credit, [Closing Balance]) VALUES ('Opening', @p0, @p1, 5000, 5000)", bank, _CompanyCode)

        Dim filled As Object() = Nothing
        Using answers As New DialogAnswers(InTurn(
            Function(f)
                Dim expense = TryCast(f, frmNew_Expenses)
                If expense Is Nothing Then Return False
                expense.AllPurchasesGridLookUpEdit.EditValue = purchase
                ' Read straight after choosing the purchase: the check box, invoice number, vendor
                ' id and amount as the form now holds them.
                filled = {expense.CheckEdit1.Checked, expense.InvoiceIDTextEdit.Text, CInt(expense.LookUpEdit1.EditValue), CDbl(expense.AmountTextEdit.EditValue)}
                expense.MasterCategoryGridLookUpEdit.EditValue = category
                ' Pays from the bank inserted above.
                expense.LookUpEdit2.EditValue = bank
                Return Press(expense.DropDownButton1)
            End Function), 30)
            ' As "Purchase Expense" (main window, expenses list) opens it.
            Child(New frmNew_Expenses("Purchase"), False)
            Assert.False(answers.TimedOut)
        End Using

        ' The purchase chosen brings its number, vendor and total.
        Assert.Equal({True, "P-7", vendor, 1000.0}, filled)
        ' The expense ID is the company's last expense, 6, plus one, written as EX-007. The
        ' Business/Customer column holds the vendor id as text.
        Dim expenseRow = db.Query("SELECT [Expense ID], InvoiceID, [Business/Customer], Amount, Type, Category FROM tblExpenses WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"EX-007", "P-7", vendor.ToString, 1000.0, "Purchase", category}, expenseRow.ItemArray)
        ' TOP 1 with ORDER BY id DESC takes the newest line, the one the expense added: a debit of
        ' 1000 against the 1000 owed, closing at 0.
        Dim paid = db.Query("SELECT TOP 1 Debit, [Closing Balance], [Doc No] FROM [Business Balance Ledger] WHERE Identy = @p0 ORDER BY id DESC", vendor).Rows(0)
        Assert.Equal({1000.0, 0.0, "EX-007"}, paid.ItemArray)
        ' The bank's newest line: 5000 less the 1000 paid gives 4000, with the expense number as
        ' its document.
        Dim out = db.Query("SELECT TOP 1 Debit, [Closing Balance], [Doc No] FROM [Bank Balance Ledger] WHERE identy = @p0 ORDER BY id DESC", bank).Rows(0)
        Assert.Equal({1000.0, 4000.0, "EX-007"}, out.ItemArray)
        ' The company's expense counter has moved from 6 to 7.
        Assert.Equal(7, db.Query("SELECT [New Expense Last] FROM Company WHERE id = @p0", _CompanyCode).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub The_GSTR_1_JSON_of_a_month_holds_its_B2B_B2C_and_HSN_sections()
        ' The company is in Maharashtra, so sales to Karnataka are inter-state and sales within
        ' Maharashtra are intra-state.
        Company("27AAAAA0000A1Z5", "Maharashtra")
        ' The only customer with a GST Tin, so its sales are expected under B2B. The other two
        ' customers have no Tin and land in the B2C sections.
        Dim trader = db.Insert("INSERT INTO Business ([Business Name], [User Name], Role, [GST Tin], State, [Company Code]) VALUES ('Trader', 'T', 'Business', '29BBBBB1111B1Z5', 'Karnataka', @p0)", _CompanyCode)
        Dim person = db.Insert("INSERT INTO Business ([Business Name], [User Name], Role, State, [Company Code]) VALUES ('Person', 'P', 'Individual', 'Maharashtra', @p0)", _CompanyCode)
        Dim visitor = db.Insert("INSERT INTO Business ([Business Name], [User Name], Role, State, [Company Code]) VALUES ('Visitor', 'V', 'Individual', 'Karnataka', @p0)", _CompanyCode)
        ' One item at 18% on each invoice: IGST to the customers in Karnataka, CGST and SGST to the one in Maharashtra.
        For Each sale In {({"S-1", trader, "October", 100}), ({"S-2", trader, "November", 100}), ({"S-3", person, "November", 300000}), ({"S-4", visitor, "November", 300000}), ({"S-5", visitor, "November", 100})}
            ' inter is True for every buyer but person. It picks IGST 18 rather than CGST and SGST
            ' of 9 each. taxable is the fourth element, for example 300000 for S-3.
            Dim taxable As Double = sale(3), inter = sale(1) <> person
            ' The grand total is taxable plus 18%: 100 gives 118 and 300000 gives 354000. Every
            ' invoice shares one date, but S-1 carries Month October, and the assertions expect
            ' only November invoices.
            Dim id = db.Insert("INSERT INTO [Sale Invoice] ([Invoice ID], [Invoice Date], [Business Name], Month, Year, [Grand Total], [Company Code]) VALUES (@p0, '2017-11-03', @p1, @p2, 2017, @p3, @p4)", sale(0), sale(1).ToString, sale(2), taxable * 1.18, _CompanyCode)
            ' Tax amounts are computed in SQL from the same parameters. For example, 100 at IGST
            ' 18 gives an IGST amount of 18, and 300000 at CGST 9 gives 27000.
            db.Insert("INSERT INTO [Sale Invoice Item List] ([Invoice Code], [Company Code], [HSN/SAC], Quantity, [Taxable Values], IGST, CGST, SGST, [IGST Amt.], [CGST Amt.], [SGST Amt.], [Total Amt.]) " &
                   "VALUES (@p0, @p1, '1001', 1, @p2, @p3, @p4, @p4, @p2 * @p3 / 100, @p2 * @p4 / 100, @p2 * @p4 / 100, @p2 * 1.18)", id, _CompanyCode, taxable, If(inter, 18, 0), If(inter, 0, 9))
        Next
        ' A fresh temporary path, typed into the save dialog and deleted after reading.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".json")

        Dim proposed As String = Nothing
        Using answers As New DialogAnswers(InTurn(
            Function(f)
                Dim turnover = TryCast(f, frmTurnOver)
                If turnover Is Nothing Then Return False
                ' These two values come back as gt and cur_gt in the JSON.
                turnover.SpinEdit1.EditValue = 5000000D : turnover.SpinEdit2.EditValue = 1200000D
                Return Press(turnover.SimpleButton1)
            End Function,
            Function(f)
                ' The save dialog: the file name typed over the one proposed.
                Dim name = f.Controls.OfType(Of ComboBox)().SingleOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                ' Answers only a dialog titled Save File that has an editable file-name box. Every
                ' other form is declined.
                If f.Text <> "Save File" OrElse name Is Nothing Then Return False
                ' The name the program proposed is kept before it is typed over.
                proposed = name.Text
                name.Text = file
                ' The dialog's accept button saves to the typed path.
                Return Press(CType(f.AcceptButton, Button))
            End Function), 30)
            ' As the Json item of the monthly report's GSTR-1 group does.
            If Child(New frmTurnOver, False) = DialogResult.Yes Then Child(New frmGSTR_1_Json("November", 2017, "Json"), False)
            Assert.False(answers.TimedOut)
        End Using

        ' The proposed name is built from the return's month and year.
        Assert.Equal("GSTR-1 - November 2017", proposed)
        ' Read first, then the temporary file is removed.
        Dim json = JObject.Parse(IO.File.ReadAllText(file))
        IO.File.Delete(file)
        ' fp is month and year run together: November 2017 gives 112017.
        Assert.Equal({"27AAAAA0000A1Z5", "112017", "5000000", "1200000"}, {json("gstin"), json("fp"), json("gt"), json("cur_gt")}.Select(Function(v) v.ToString))
        ' Only the trader has a GST Tin and only its S-2 falls in November, so there is one
        ' customer with one invoice.
        Dim b2b = json("b2b").Single()
        Dim invoice = b2b("inv").Single()
        Assert.Equal({"29BBBBB1111B1Z5", "S-2", "29"}, {b2b("ctin"), invoice("inum"), invoice("pos")}.Select(Function(v) v.ToString))
        ' One item at 18% on a taxable value of 100 gives IGST of 18.
        Assert.Equal({18.0, 100.0, 18.0}, {"rt", "txval", "iamt"}.Select(Function(k) CDbl(invoice("itms").Single()("itm_det")(k))))
        ' B2C large: only the inter-state sale of more than 2.5 lakh; the others summed by supply type and place.
        Dim b2cl = json("b2cl").Single()
        ' Only S-4 qualifies: taxable 300000 plus 18% gives 354000. S-3 is intra-state and S-5 is
        ' only 100, so both fall to b2cs.
        Assert.Equal({"29", "S-4", "354000"}, {b2cl("pos"), b2cl("inv").Single()("inum"), b2cl("inv")(0)("val")}.Select(Function(v) v.ToString))
        ' INTRA: S-3's 300000 at 9% each gives 27000 CGST and 27000 SGST. INTER: S-5's 100 at 18%
        ' gives 18 IGST.
        Assert.Equal({"INTRA 27 18 300000 0 27000 27000", "INTER 29 18 100 18 0 0"}, json("b2cs").Select(Function(x) String.Join(" ", {"sply_ty", "pos", "rt", "txval", "iamt", "camt", "samt"}.Select(Function(k) x(k)))))
        Dim hsn = json("hsn")("data").Single()
        ' All four November invoices are summed: quantity 4; taxable 100 + 300000 + 300000 + 100 =
        ' 600200; value 118 + 354000 + 354000 + 118 = 708236.
        Assert.Equal({"1001", "4", "600200", "708236"}, {"hsn_sc", "qty", "txval", "val"}.Select(Function(k) hsn(k).ToString))
    End Sub

    <Fact>
    Public Sub An_SMS_template_gets_a_field_tag_and_is_saved_where_the_notify_form_loads_it()
        ' A path relative to the working directory, the template the workshop saves to.
        Dim template = Path.Combine("SMS", "SMS Receipt.rtf")
        ' The file's bytes are kept so that the Finally block puts them back whether the test
        ' passes or fails.
        Dim shipped = IO.File.ReadAllBytes(template)
        Try
            Dim before As String = Nothing
            Using answers As New DialogAnswers(InTurn(
                Function(f)
                    Dim workshop = TryCast(f, SMS_WorkShop)
                    If workshop Is Nothing Then Return False
                    ' The field list painted, as the user sees it.
                    workshop.ListBoxControl1.Refresh()
                    ' The expected text is built from what the template held when loaded, not
                    ' written out here.
                    before = workshop.RichTextBox1.Text
                    ' The caret goes to the end so that the tag is inserted after the existing
                    ' text.
                    workshop.RichTextBox1.SelectionStart = workshop.RichTextBox1.TextLength
                    workshop.ListBoxControl1.SelectedItem = "Amount"
                    ' Clicked directly, so the tag is in the text before the save is posted.
                    workshop.SimpleButton2.PerformClick()
                    Return Press(workshop.SimpleButton1)
                End Function), 30)
                ' As the receipt's "Design SMS Template" opens it: with the fields of the receipt notify form.
                Dim fields = New frmReceiptNotify(0, NotifyMode.SMS, Nothing).GridView1.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Select(Function(c) c.FieldName).ToList()
                Child(New SMS_WorkShop(fields, "SMS Receipt"), False)
                Assert.False(answers.TimedOut)
            End Using

            Dim saved As New RichTextBox
            saved.LoadFile(template)
            ' Guards against a template that did not load, which would make the comparison below
            ' meaningless.
            Assert.NotEmpty(before)
            ' The shipped template with the tag after it (a rich text file read back ends in a line break).
            Assert.Equal(before & "[Amount]", saved.Text.TrimEnd(ControlChars.Lf))
        Finally
            ' Restores the template so that other runs find it as it was.
            IO.File.WriteAllBytes(template, shipped)
        End Try
    End Sub

    ''' <summary>Presses the button (posted, see DialogAnswers.Press); True, as an answer that acted.</summary>
    Private Shared Function Press(button As Button) As Boolean
        DialogAnswers.Press(button)
        Return True
    End Function
End Class
