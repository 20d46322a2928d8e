Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports MitaTix

''' <summary>
''' Companies, businesses (customers/suppliers) and their groups, bank accounts, and the bank and business
''' balances with their ledgers: each screen opened as the program opens it (the main window's item, Child, or
''' docked as Startup docks it in its panel) and used as a user uses it. Each test keeps to a company of its own.
''' </summary>
<Collection("Database")>
Public Class PartiesAndBanksTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
        ' xUnit builds one instance per test, so every test inserts a company of its own and
        ' points the session at it. SCOPE_IDENTITY gives the new id back through Value.
        _CompanyCode = Value("INSERT INTO Company (CompanyName, CompanyState) VALUES ('Shop', 'Goa'); SELECT SCOPE_IDENTITY()")
        ' User 1 is the signed-in user that the New Company test expects to be allowed for the new
        ' company.
        _CompayName = "Shop" : _CompanyState = "Goa" : _UserName = 1
    End Sub

    Private Function Value(sql As String, ParamArray values As Object()) As Object
        Dim rows = db.Query(sql, values).Rows
        ' Returns the first column of the first row, or Nothing when there are no rows. Inserts
        ' therefore end in a SELECT, either SCOPE_IDENTITY or 0, so that they yield a row.
        Return If(rows.Count = 0, Nothing, rows(0)(0))
    End Function

    ''' <summary>A business of the company (role Business when a GST Tin is given, else Individual); its id.</summary>
    Private Function Party(name As String, Optional gstin As String = Nothing, Optional company As Integer = 0) As Integer
        ' The name fills both Business Name and User Name. A missing gstin saves the role
        ' Individual with an empty Tin. A company of 0 means the test's own company.
        Return Value("INSERT INTO Business ([Business Name], [User Name], State, Role, [GST Tin], [Company Code]) VALUES (@p0, @p0, 'Goa', @p1, @p2, @p3); SELECT SCOPE_IDENTITY()",
                     name, If(gstin Is Nothing, "Individual", "Business"), If(gstin, ""), If(company = 0, _CompanyCode, company))
    End Function

    ''' <summary>The rows of a ledger for a business or bank, oldest first: type, credit, debit, closing balance.</summary>
    Private Function Ledger(name As String, key As String, id As Integer) As String()
        ' The table and key names are spliced into the SQL, and only the values are bound. Rows
        ' are limited to the session company. An empty Credit or Debit joins as nothing, leaving a
        ' double space, as in "Opening  500 -500".
        Return db.Query("SELECT Type, Credit, Debit, [Closing Balance] FROM [" & name & "] WHERE " & key & " = @p0 AND [Company Code] = @p1 ORDER BY id", id, _CompanyCode).Rows.
            Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    ''' <summary>
    ''' Runs open (which shows the program's window and returns when it closes) while the steps act in turn,
    ''' each offered the open forms, topmost first, until it acts on one. Message boxes are answered with
    ''' their first button (an error's with Cancel) and their texts returned.
    ''' </summary>
    Private Shared Function Drive(open As Action, ParamArray steps As Func(Of Form, Boolean)()) As List(Of String)
        ' Steps are consumed front first, and only when they act, as in InTurn.
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        Dim messages As New List(Of String)
        ' since restarts every time a step acts, so the 20-second limit applies to each step, not
        ' to the whole run.
        Dim failure As Exception = Nothing, since = Now
        Using answers As New DialogAnswers(
            Function(f)
                ' Message boxes are recognised by caption and handled before the steps. Answering
                ' one never uses up a step.
                If {"Message", "Attention!", "Error"}.Contains(f.Text) Then
                    ' A box already answered has its AcceptButton cleared below, so it is neither
                    ' recorded nor pressed twice if it is offered again before it closes.
                    If f.AcceptButton Is Nothing Then Return False
                    ' The box's label text is recorded in order, and Drive returns it for the test
                    ' to compare.
                    messages.Add(DialogAnswers.Find(Of Label)(f).Text)
                    ' Error boxes are answered with their cancel button, all others with their
                    ' accept button.
                    DialogAnswers.Press(CType(If(f.Text = "Error", f.CancelButton, f.AcceptButton), Button))
                    f.AcceptButton = Nothing
                    Return True
                End If
                Try
                    ' Thrown inside the Try so that the Catch records it. The message names the
                    ' pending step counting from 1 (three steps with two left gives "step 2"), or
                    ' says that all steps acted but the window stayed open.
                    If Now > since.AddSeconds(20) Then Throw New TimeoutException(If(todo.Count > 0, "step " & (steps.Length - todo.Count + 1) & " never came to pass", "the window stayed open") & "; messages: " & String.Join(" | ", messages))
                    ' A step that declines leaves the queue as it was and is offered the next
                    ' form.
                    If todo.Count = 0 OrElse Not todo.Peek()(f) Then Return False
                    todo.Dequeue()
                    since = Now
                    Return True
                Catch ex As Exception
                    ' The failure is kept, the remaining steps are dropped, and every open form is
                    ' closed, the most recently opened first. This lets open() return so the
                    ' failure can be reported below.
                    failure = ex
                    todo.Clear()
                    Application.OpenForms.Cast(Of Form)().Reverse().ToList().ForEach(Sub(o) o.Close())
                    Return True
                End Try
            End Function, 60)
            open()
            ' A step's exception, or the time limit, fails the test here on the test's own thread.
            Assert.Null(failure)
            Assert.False(answers.TimedOut)
        End Using
        ' If the window closed while steps were still queued, the test fails, naming the first
        ' step not reached and the messages seen.
        Assert.True(todo.Count = 0, "the window closed before step " & (steps.Length - todo.Count + 1) & "; messages: " & String.Join(" | ", messages))
        Return messages
    End Function

    ''' <summary>Shows the screen docked in a window, as Startup docks it in its panel, until a step closes it.</summary>
    Private Shared Function Docked(screen As Control) As Action
        Return Sub()
                   ' ShowDialog blocks until a step closes the host with Leave, which is what
                   ' Drive expects of open. The Using block then disposes the host.
                   Using host As New Form With {.Size = New Drawing.Size(1100, 700)}
                       screen.Dock = DockStyle.Fill
                       host.Controls.Add(screen)
                       host.ShowDialog()
                   End Using
               End Sub
    End Function

    ''' <summary>A step acting on the form of that type once it shows (and has loaded); act returns whether it acted.</summary>
    Private Shared Function Use(Of T As Form)(act As Func(Of T, Boolean)) As Func(Of Form, Boolean)
        ' Declines forms of other types, and forms of type T for which act returns False, so the
        ' step waits for a later offer.
        Return Function(f) TypeOf f Is T AndAlso act(CType(f, T))
    End Function

    ''' <summary>A step closing the window the screen is docked in.</summary>
    Private Shared Function Leave(screen As Control) As Func(Of Form, Boolean)
        Return Function(f)
                   ' FindForm gives the host window the screen was docked into by Docked.
                   If f IsNot screen.FindForm() Then Return False
                   f.Close()
                   Return True
               End Function
    End Function

    ''' <summary>Clicks the button (posted, so that the dialog it opens is answered too); True, as an answer that acted.</summary>
    Private Shared Function Press(button As Button) As Boolean
        DialogAnswers.Press(button)
        Return True
    End Function

    ''' <summary>Clicks the item of that caption on the ribbon page the screen selected (posted); False until it is there.</summary>
    Private Shared Function Press(caption As String) As Boolean
        ' The ribbon of the program's Startup form. Its selected page is the one the docked screen
        ' chose.
        Dim page = MitaTix.My.MyProject.Forms.Startup.RibbonControl1.SelectedPage
        ' With no page selected, or no item of that caption yet, item is Nothing, and the step
        ' declines and is retried.
        Dim item = page?.Groups.SelectMany(Function(g) g.ItemLinks.Cast(Of BarItemLink)()).Select(Function(l) l.Item).FirstOrDefault(Function(i) i.Caption = caption)
        If item Is Nothing Then Return False
        ' Posted through the first open form's message loop, so the click runs after this answer
        ' returns.
        Application.OpenForms(0).BeginInvoke(New MethodInvoker(AddressOf item.PerformClick))
        Return True
    End Function

    <Fact>
    Public Sub New_Company_saves_the_company_and_allows_it_for_the_signed_in_user()
        Drive(Sub() DialogAnswers.OpenFromRibbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem25),
              Use(Of NewCompany)(Function(f)
                                     f.NameTextEdit.EditValue = "Second Shop" : f.StateComboBoxEdit.EditValue = "Goa"
                                     f.SalePrefixTextEdit.EditValue = "SS" : f.LengthTextEdit.EditValue = "5"
                                     Return Press(f.SimpleButton1)
                                 End Function))

        ' Single(): exactly one company of that name must exist.
        Dim row = db.Query("SELECT id, CompanyState, [New Sale Prefix], [Invoice Length], [New Sale Last] FROM Company WHERE CompanyName = 'Second Shop'").Rows.Cast(Of DataRow).Single()
        ' Skip(1) drops the id. The length typed as "5" is stored as 5, and New Sale Last starts
        ' at 0.
        Assert.Equal({"Goa", "SS", 5, 0}, row.ItemArray.Skip(1))
        ' The new company is allowed for user 1, the _UserName set by the constructor.
        Assert.Equal(1, Value("SELECT COUNT(*) FROM AllowUserForCompany WHERE UserName = 1 AND Company = @p0", row("id")))
        ' The session's list of available companies includes it as well.
        Assert.Contains(row("id"), _availablecompany.Cast(Of Object))
    End Sub

    <Fact>
    Public Sub Manage_saves_the_companys_details_and_the_session_takes_them()
        Dim screen As New ManageCompany
        Drive(Docked(screen),
              Function(f)
                  ' Waits until the screen is shown and has loaded the session company, named Shop
                  ' by the constructor.
                  If f IsNot screen.FindForm() OrElse screen.NameTextEdit.Text <> "Shop" Then Return False
                  screen.NameTextEdit.EditValue = "Shop & Co" : screen.SalePrefixTextEdit.EditValue = "SC" : screen.LengthTextEdit.EditValue = "4"
                  Return Press(screen.SimpleButton1)
              End Function,
              Function(f) _CompayName = "Shop & Co" AndAlso Leave(screen)(f))

        ' The length typed as "4" comes back from the database as the number 4.
        Assert.Equal({"Shop & Co", "SC", 4}, db.Query("SELECT CompanyName, [New Sale Prefix], [Invoice Length] FROM Company WHERE id = @p0", _CompanyCode).Rows(0).ItemArray)
        ' The session takes the new prefix and length as well as the name.
        Assert.Equal({"SC", 4}, {_NewSalePrefix, CObj(_InvoiceLength)})
    End Sub

    <Fact>
    Public Sub NewOne_saves_a_business_with_its_opening_debit_as_a_balance_and_a_negative_ledger_line()
        Drive(Sub() DialogAnswers.OpenFromRibbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem130),
              Use(Of New_Business)(Function(f)
                                       ' With role index 0 and a GST Tin, the party is saved with
                                       ' the role Business, as the query below shows.
                                       f.RoleImageComboBoxEdit.SelectedIndex = 0
                                       f.TextEdit1.EditValue = "Asha Traders" : f.TextEdit3.EditValue = "Asha"
                                       f.TextEdit4.EditValue = "30AAAAA0000A1Z5" : f.StateComboBoxEdit.EditValue = "Goa"
                                       ' The opening balance is on the second tab. Ticking the box
                                       ' shows its amount and CR/DR boxes.
                                       f.TabbedControlGroup1.SelectedTabPageIndex = 1 : f.CheckEdit1.Checked = True
                                       ' The amount and CR/DR boxes show once it is ticked.
                                       Assert.True(DialogAnswers.ShownInPlace(f.SpinEdit1) AndAlso DialogAnswers.ShownInPlace(f.ComboBoxEdit1))
                                       ' 500 with CR/DR index 1 is stored as a debit: empty
                                       ' credit, debit 500, closing balance -500.
                                       f.SpinEdit1.EditValue = 500D : f.ComboBoxEdit1.SelectedIndex = 1
                                       Return Press(f.SimpleButton1)
                                   End Function))

        Dim party = db.Query("SELECT id, Role, [GST Tin], State FROM Business WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Business", "30AAAAA0000A1Z5", "Goa"}, party.ItemArray.Skip(1))
        ' Exactly one Business Balance row is created for the new party.
        Assert.Equal(1, Value("SELECT COUNT(*) FROM [Business Balance] WHERE Business = @p0 AND [Company Code] = @p1", party("id"), _CompanyCode))
        Assert.Equal({"Opening  500 -500"}, Ledger("Business Balance Ledger", "Identy", party("id")))
        Assert.Equal("Opening with 500 Debit", Value("SELECT Note FROM [Business Balance Ledger] WHERE Identy = @p0", party("id")))
    End Sub
    <Fact>
    Public Sub A_business_needs_a_GST_Tin_that_no_other_business_of_the_company_has()
        ' One Tin is already used in this company. The other is used only in a different company.
        Party("Old Customer", "30AAAAA0000A1Z5")
        Party("Elsewhere", "30BBBBB0000B1Z5", Value("INSERT INTO Company (CompanyName, CompanyState) VALUES ('Other', 'Goa'); SELECT SCOPE_IDENTITY()"))
        ' Three saves in turn: an empty Tin, the Tin already in this company, then the Tin only
        ' the other company has.
        Dim tries As New Queue(Of String)({"", "30AAAAA0000A1Z5", "30BBBBB0000B1Z5"})
        ' As the business list's New Business opens it: a B2B business. Each Save the same form, with the next GST Tin.
        Dim messages = Drive(Sub() Child(New New_Business(Mode.NewRow, 0), False),
                             Use(Of New_Business)(Function(f)
                                                      f.TextEdit1.EditValue = "Asha Traders" : f.TextEdit3.EditValue = "Asha" : f.StateComboBoxEdit.EditValue = "Goa"
                                                      f.TextEdit4.EditValue = tries.Dequeue()
                                                      ' Returns False until the last Tin has been taken,
                                                      ' so the step stays queued and fills the same form
                                                      ' again after each rejected save.
                                                      Return Press(f.SimpleButton1) AndAlso tries.Count = 0
                                                  End Function))

        ' Only two messages appear: the third Tin, used only by another company, is accepted.
        Assert.Equal({"GST Number not fill up", "GST Tin number already available."}, messages)
        Assert.Equal("30BBBBB0000B1Z5", Value("SELECT [GST Tin] FROM Business WHERE [Company Code] = @p0 AND [Business Name] = 'Asha Traders'", _CompanyCode))
    End Sub

    <Fact>
    Public Sub An_individual_is_saved_without_a_GST_Tin_and_its_opening_credit_stays_positive()
        ' As the NewOne drop-down's B2C opens it.
        Drive(Sub() Child(New New_Business(Mode.NewRow, 1), False),
              Use(Of New_Business)(Function(f)
                                       f.TextEdit1.EditValue = "Ravi" : f.TextEdit3.EditValue = "Ravi" : f.StateComboBoxEdit.EditValue = "Goa"
                                       ' A Tin is typed, but the query below shows the individual
                                       ' saved with an empty GST Tin.
                                       f.TextEdit4.EditValue = "30AAAAA0000A1Z5"
                                       ' CR/DR is left as it opens, so the 300 is saved as a
                                       ' credit and the closing balance stays positive.
                                       f.CheckEdit1.Checked = True : f.SpinEdit1.EditValue = 300D
                                       Return Press(f.SimpleButton1)
                                   End Function))

        ' A second one whose amount box was emptied opens at 0.
        Drive(Sub() Child(New New_Business(Mode.NewRow, 1), False),
              Use(Of New_Business)(Function(f)
                                       f.TextEdit1.EditValue = "Mohan" : f.TextEdit3.EditValue = "Mohan" : f.StateComboBoxEdit.EditValue = "Goa"
                                       ' The amount box is emptied rather than set to a number.
                                       ' The ledger below shows a 0 opening line.
                                       f.CheckEdit1.Checked = True : f.SpinEdit1.Text = ""
                                       Return Press(f.SimpleButton1)
                                   End Function))

        Dim party = db.Query("SELECT id, Role, [GST Tin] FROM Business WHERE [Company Code] = @p0 AND [Business Name] = 'Ravi'", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Individual", ""}, party.ItemArray.Skip(1))
        ' Credit 300, empty debit, closing 300.
        Assert.Equal({"Opening 300  300"}, Ledger("Business Balance Ledger", "Identy", party("id")))
        Assert.Equal({"Opening 0  0"}, Ledger("Business Balance Ledger", "Identy", Value("SELECT id FROM Business WHERE [Company Code] = @p0 AND [Business Name] = 'Mohan'", _CompanyCode)))
    End Sub

    <Fact>
    Public Sub Show_Overall_edits_a_business_keeping_its_own_GST_Tin_and_removes_the_one_chosen()
        Dim kept = Party("Asha Traders", "30AAAAA0000A1Z5"), removed = Party("Ravi")
        Dim screen As New frmBusiness
        Dim messages = Drive(Docked(screen),
            Function(f) screen.GridView1.DataRowCount = 2 AndAlso Press("Edit"),
            Use(Of New_Business)(Function(f)
                                     f.CityTextEdit.EditValue = "Panaji"
                                     Return Press(f.SimpleButton1)
                                 End Function),
            Function(f)
                ' Waits for the edit form to close before focusing the second row and removing it.
                If Application.OpenForms.OfType(Of New_Business).Any() Then Return False
                screen.GridView1.FocusedRowHandle = 1
                Return Press("Remove")
            End Function,
            Function(f) screen.GridView1.DataRowCount = 1 AndAlso Leave(screen)(f))

        ' Only the delete confirmation appears. Saving Asha Traders with its own GST Tin raises no
        ' duplicate message.
        Assert.Equal({"Are you sure to delete this record?"}, messages)
        ' Ravi is gone, and Asha Traders keeps its Tin with the city added.
        Assert.Equal({"Asha Traders", "30AAAAA0000A1Z5", "Panaji"}, db.Query("SELECT [Business Name], [GST Tin], City FROM Business WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single().ItemArray)
    End Sub

    <Fact>
    Public Sub A_group_added_through_the_plus_of_the_business_form_is_the_companys_and_can_be_chosen()
        Dim listed As Object = Nothing
        Drive(Sub() Child(New New_Business(Mode.NewRow, 0), False),
              Use(Of New_Business)(Function(f) Press(f.GroupLookUpEdit.Controls.OfType(Of Button)().First(Function(b) b.Text = "+"))),
              Use(Of frmBusiness_Group)(Function(f) Press(f.SimpleButton1)),
              Function(f)
                  ' The group entry dialog is matched by type name, not by type.
                  If f.GetType().Name <> "EditForm" Then Return False
                  ' Types into the last enabled control that is not a label in the dialog's table
                  ' layout.
                  f.Controls.OfType(Of TableLayoutPanel)().Single().Controls.OfType(Of Control)().Last(Function(c) c.Enabled AndAlso TypeOf c IsNot Label).Text = "Wholesale"
                  Return Press(CType(f.AcceptButton, Button))
              End Function,
              Use(Of frmBusiness_Group)(Function(f) f.GridView1.DataRowCount = 1 AndAlso Press(f.SimpleButton4)),
              Function(f)
                  Dim form = TryCast(f, New_Business)
                  ' Waits until the group form has closed, then reads the groups the business form
                  ' holds.
                  If form Is Nothing OrElse Application.OpenForms.OfType(Of frmBusiness_Group).Any() Then Return False
                  ' SingleOrDefault: exactly one group, the new one, or Nothing if none is listed.
                  listed = form.MitaTixDataSet.tblBusinessGroup.Rows.Cast(Of DataRow).Select(Function(r) r("GroupName")).SingleOrDefault()
                  f.Close()
                  Return True
              End Function)

        Assert.Equal("Wholesale", listed)
        Assert.Equal("Wholesale", Value("SELECT GroupName FROM tblBusinessGroup WHERE [Company Code] = @p0", _CompanyCode))
    End Sub
    ''' <summary>A bank account of the company, with its Bank Balance row and an opening ledger line of 5000 when opened.</summary>
    Private Function Account(name As String, Optional opened As Boolean = False) As Integer
        ' Value returns the new id through SCOPE_IDENTITY. The trailing SELECT 0 in the two
        ' inserts below only gives Value a row.
        Dim id As Integer = Value("INSERT INTO Banks ([Bank Name], [Company Code]) VALUES (@p0, @p1); SELECT SCOPE_IDENTITY()", name, _CompanyCode)
        If opened Then
            Value("INSERT INTO [Bank Balance] (BankName, [Company Code]) VALUES (@p0, @p1); SELECT 0", id, _CompanyCode)
            Value("INSERT INTO [Bank Balance Ledger] (Type, identy, [Company Code], Credit, [Closing Balance]) VALUES ('Opening...', @p0, @p1, 5000, 5000); SELECT 0", id, _CompanyCode)
        End If
        Return id
    End Function

    <Fact>
    Public Sub The_active_bank_chosen_is_written_to_the_company_and_a_bank_is_deleted_from_the_list()
        ' Two banks, neither with a balance.
        Dim first = Account("State Bank"), second = Account("Union Bank")
        Dim messages = Drive(Sub() DialogAnswers.OpenFromRibbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem53),
            Use(Of Bank)(Function(f)
                             ' Declines until both banks are listed.
                             If f.GridView1.DataRowCount <> 2 Then Return False
                             ' Union Bank is chosen as the active bank. Row 0 is focused before
                             ' SimpleButton3, whose "Are you sure?" box Drive answers. The
                             ' assertions show State Bank deleted.
                             f.LookUpEdit1.EditValue = second
                             f.GridView1.FocusedRowHandle = 0
                             Return Press(f.SimpleButton3)
                         End Function),
            Use(Of Bank)(Function(f)
                             If f.GridView1.DataRowCount <> 1 Then Return False
                             f.Close()
                             Return True
                         End Function))

        Assert.Equal({"Are you sure?"}, messages)
        ' The company's ActiveBank holds the chosen bank's id.
        Assert.Equal(second, Value("SELECT ActiveBank FROM Company WHERE id = @p0", _CompanyCode))
        Assert.Equal({"Union Bank"}, db.Query("SELECT [Bank Name] FROM Banks WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    <Fact>
    Public Sub Bank_Balance_New_opens_a_bank_with_a_negative_opening_debit_and_Adjust_posts_on_its_last_balance()
        ' opened has a balance row and a 5000 opening line. fresh has neither, so the balance list
        ' starts with one row.
        Dim opened = Account("State Bank", True), fresh = Account("Union Bank")
        Dim screen As New frmBank_Balance_List
        Drive(Docked(screen),
            Function(f) screen.AdvBandedGridView1.DataRowCount = 1 AndAlso Press("New"),
            Use(Of New_Bank_Ledger)(Function(f)
                                        ' New starts fresh's balance: 2000 with CR/DR index 1 is a
                                        ' debit, closing at -2000.
                                        f.BankNameTextEdit.EditValue = fresh
                                        f.SpinEdit1.EditValue = 2000D : f.ComboBoxEdit1.SelectedIndex = 1
                                        Return Press(f.SimpleButton1)
                                    End Function),
            Function(f)
                ' Waits for the entry form to close, then focuses the first row and waits for its
                ' single ledger line before Adjust.
                If Application.OpenForms.OfType(Of New_Bank_Ledger).Any() Then Return False
                screen.AdvBandedGridView1.FocusedRowHandle = 0
                Return screen.GridView1.DataRowCount = 1 AndAlso Press("Adjust")
            End Function,
            Use(Of New_Bank_Ledger)(Function(f)
                                        ' 200 as a debit on the last closing balance of 5000 gives
                                        ' 4800.
                                        f.SpinEdit1.EditValue = 200D : f.ComboBoxEdit1.SelectedIndex = 1
                                        Return Press(f.SimpleButton1)
                                    End Function),
            Function(f) screen.GridView1.DataRowCount = 2 AndAlso Leave(screen)(f))

        ' New created exactly one Bank Balance row for fresh.
        Assert.Equal(1, Value("SELECT COUNT(*) FROM [Bank Balance] WHERE BankName = @p0 AND [Company Code] = @p1", fresh, _CompanyCode))
        Assert.Equal({"Opening...  2000 -2000"}, Ledger("Bank Balance Ledger", "identy", fresh))
        Assert.Equal({"Opening... 5000  5000", "Adjust  200 4800"}, Ledger("Bank Balance Ledger", "identy", opened))
    End Sub
    ''' <summary>A party with a Business Balance row and an opening ledger line of that closing balance.</summary>
    Private Function Balanced(name As String, closing As Double) As Integer
        ' The closing amount is also the opening credit, so a negative amount gives a negative
        ' credit and closing balance.
        Dim id = Party(name)
        Value("INSERT INTO [Business Balance] (Business, [Company Code]) VALUES (@p0, @p1); SELECT 0", id, _CompanyCode)
        Value("INSERT INTO [Business Balance Ledger] (Date, Type, Identy, [Company Code], Credit, [Closing Balance]) VALUES ('2017-11-05', 'Opening', @p0, @p1, @p2, @p2); SELECT 0", id, _CompanyCode, closing)
        Return id
    End Function

    <Fact>
    Public Sub Business_Balance_New_starts_a_partys_balance_and_Adjust_posts_on_its_last_closing_balance()
        ' A party with no balance yet. New creates its Business Balance row.
        Dim asha = Party("Asha")
        Dim screen As New frmBusiness_Balance
        Drive(Docked(screen),
            Function(f) f Is screen.FindForm() AndAlso Press("New"),
            Use(Of New_Ledger)(Function(f)
                                   f.BusinessLookUpEdit.EditValue = asha
                                   ' 700 with CR/DR left as it opens is saved as a credit, closing
                                   ' at 700.
                                   f.SpinEdit1.EditValue = 700D
                                   Return Press(f.SimpleButton1)
                               End Function),
            Function(f)
                ' Waits for the party to be listed, focuses it, and waits for its one ledger line
                ' before Adjust.
                If screen.AdvBandedGridView2.DataRowCount <> 1 Then Return False
                screen.AdvBandedGridView2.FocusedRowHandle = 0
                Return screen.GridView1.DataRowCount = 1 AndAlso Press("Adjust")
            End Function,
            Use(Of New_Ledger)(Function(f)
                                   ' 200 as a debit on the last closing balance of 700 gives 500.
                                   f.SpinEdit1.EditValue = 200D : f.ComboBoxEdit1.SelectedIndex = 1
                                   Return Press(f.SimpleButton1)
                               End Function),
            Function(f) screen.GridView1.DataRowCount = 2 AndAlso Leave(screen)(f))

        ' Still one Business Balance row for Asha: Adjust adds ledger lines only.
        Assert.Equal(1, Value("SELECT COUNT(*) FROM [Business Balance] WHERE Business = @p0 AND [Company Code] = @p1", asha, _CompanyCode))
        Assert.Equal({"Opening 700  700", "Adjust  200 500"}, Ledger("Business Balance Ledger", "Identy", asha))
    End Sub

    <Fact>
    Public Sub Business_Balance_shows_the_ledger_of_the_focused_party_and_Remove_removes_that_partys_balance()
        ' Asha closes at 100 with one ledger line. Ravi opens at -50, and a sale of 10 debit
        ' brings him to -60, giving two lines.
        Dim first = Balanced("Asha", 100), second = Balanced("Ravi", -50)
        Value("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], Debit, [Closing Balance]) VALUES ('Sale', @p0, @p1, 10, -60); SELECT 0", second, _CompanyCode)
        Dim screen As New frmBusiness_Balance, shown As New List(Of Integer)
        Dim messages = Drive(Docked(screen),
            Function(f)
                If screen.AdvBandedGridView2.DataRowCount <> 2 Then Return False
                ' Focusing each party in turn loads that party's ledger into GridView1, giving 1
                ' line for the first row and 2 for the second.
                For h = 0 To 1
                    screen.AdvBandedGridView2.FocusedRowHandle = h
                    shown.Add(screen.GridView1.DataRowCount)
                Next
                ' Remove acts on the focused row, the second one, left focused by the loop.
                Return Press("Remove")
            End Function,
            Function(f) screen.AdvBandedGridView2.DataRowCount = 1 AndAlso Leave(screen)(f))

        ' Remove here asks for no confirmation, so no message box appears.
        Assert.Empty(messages)
        Assert.Equal({1, 2}, shown)
        ' Only Asha's Business Balance row remains.
        Assert.Equal({first}, db.Query("SELECT Business FROM [Business Balance] WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub
End Class
