Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports ICSharpCode.SharpZipLib.Zip
Imports MitaTix

''' <summary>
''' The jobs the buttons and ribbon items joined to the code they already had complete: a screen is
''' shown as Startup shows it in its panel (or the main window's own item is pressed), and the user's
''' steps are done in turn. Each test keeps to its own company.
''' </summary>
<Collection("Database")>
Partial Public Class JoinedCommandsTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
        _CompanyCode = Value("INSERT INTO Company (CompanyName, CompanyState, [New Receipt Last]) VALUES ('Shop', 'Goa', 4); SELECT SCOPE_IDENTITY()")
        _CompanyState = "Goa" : _NewReceiptPrefix = "RC" : _InvoiceLength = 3
        _globalloginJson = New Login_Json
    End Sub

    Private Function Value(sql As String, ParamArray values As Object()) As Object
        Return db.Query(sql, values).Rows(0)(0)
    End Function

    ''' <summary>A customer (with a GST Tin when given, in Goa unless another state is given) and an opening balance of 1000 in its ledger.</summary>
    Private Function Customer(Optional gstin As String = Nothing, Optional state As String = "Goa") As Integer
        Dim id As Integer = Value("INSERT INTO Business ([Business Name], [User Name], State, Role, [GST Tin], [Company Code]) VALUES ('Asha', 'Asha', @p2, 'Business', @p0, @p1); SELECT SCOPE_IDENTITY()", If(gstin, CObj(DBNull.Value)), _CompanyCode, state)
        Value("INSERT INTO [Business Balance Ledger] (Type, Identy, [Company Code], [Closing Balance]) VALUES ('Opening', @p0, @p1, 1000); SELECT 0", id, _CompanyCode)
        Return id
    End Function

    ''' <summary>A bank account with its Bank Balance row and an opening balance of 5000 in its ledger.</summary>
    Private Function Bank() As Integer
        Dim id As Integer = Value("INSERT INTO Banks ([Bank Name], [Company Code]) VALUES ('State Bank', @p0); SELECT SCOPE_IDENTITY()", _CompanyCode)
        Value("INSERT INTO [Bank Balance] (BankName, [Company Code], [Clossing Balance]) VALUES (@p0, @p1, 5000); SELECT 0", id, _CompanyCode)
        Value("INSERT INTO [Bank Balance Ledger] (Type, identy, [Company Code], Credit, [Closing Balance]) VALUES ('Opening...', @p0, @p1, 5000, 5000); SELECT 0", id, _CompanyCode)
        Return id
    End Function

    ''' <summary>The newest ledger row of a business or bank: type, doc no, credit, debit, closing balance.</summary>
    Private Function Ledger(name As String, key As String, id As Integer) As Object()
        Dim r = db.Query("SELECT TOP 1 * FROM [" & name & "] WHERE " & key & " = @p0 ORDER BY id DESC", id).Rows(0)
        Return {r("Type"), r("Doc No"), r("Credit"), r("Debit"), r("Closing Balance")}
    End Function

    ''' <summary>
    ''' Shows the screen docked in a window, as Startup shows it in its panel, and does the steps in
    ''' turn, one a tick (a step returning False is tried again), answering message boxes with their
    ''' first button; the window is closed after the last step. Returns the messages answered.
    ''' </summary>
    Private Shared Function Run(screen As Control, ParamArray steps As Func(Of Boolean)()) As List(Of String)
        Dim todo As New Queue(Of Func(Of Boolean))(steps)
        Dim messages As New List(Of String)
        Dim failure As Exception = Nothing
        Using host As New Form With {.Size = New Drawing.Size(1100, 700)}, answers As New DialogAnswers(
            Function(f)
                If f.Text = "Message" OrElse f.Text = "Attention!" Then
                    If f.AcceptButton Is Nothing Then Return False
                    messages.Add(DialogAnswers.Find(Of Label)(f).Text)
                    f.AcceptButton = Nothing
                    DialogAnswers.Press(DialogAnswers.Find(Of Button)(f))
                ElseIf todo.Count = 0 Then
                    host.Close()
                Else
                    Try
                        If todo.Peek()() Then todo.Dequeue()
                    Catch ex As Exception
                        failure = ex
                        todo.Clear()
                        Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot host).Reverse().ToList().ForEach(Sub(o) o.Close())
                    End Try
                End If
                Return True
            End Function, 60)
            screen.Dock = DockStyle.Fill
            host.Controls.Add(screen)
            host.ShowDialog()
            Assert.Null(failure)
            Assert.True(todo.Count = 0, "step " & (steps.Length - todo.Count) & " never came to pass")
        End Using
        Return messages
    End Function

    ''' <summary>A step clicking the item, posted as DialogAnswers.Press posts a click, so that the dialog it opens is answered too.</summary>
    Private Shared Function Click(item As BarItem) As Func(Of Boolean)
        Return Function()
                   Application.OpenForms(0).BeginInvoke(New MethodInvoker(AddressOf item.PerformClick))
                   Return True
               End Function
    End Function

    ''' <summary>A step clicking the main window's ribbon item on the button its group shows (DialogAnswers.ClickRibbon).</summary>
    Private Shared Function Ribbon(item As BarItem) As Func(Of Boolean)
        Return Function() DialogAnswers.ClickRibbon(item)
    End Function

    ''' <summary>A step pressing the item of that caption on the page the screen selected (in a group or its drop-down).</summary>
    Private Shared Function Press(caption As String) As Func(Of Boolean)
        Return Function()
                   Dim page = MitaTix.My.MyProject.Forms.Startup.RibbonControl1.SelectedPage
                   If page Is Nothing Then Return False
                   Dim items = page.Groups.SelectMany(Function(g) g.ItemLinks.Cast(Of BarItemLink)()).Select(Function(l) l.Item).ToList()
                   items.AddRange(items.OfType(Of BarButtonItem)().Where(Function(b) b.DropDownControl IsNot Nothing).SelectMany(Function(b) b.DropDownControl.ItemLinks.Cast(Of BarItemLink)().Select(Function(l) l.Item)).ToList())
                   Dim item = items.FirstOrDefault(Function(i) i.Caption = caption)
                   Return item IsNot Nothing AndAlso Click(item)()
               End Function
    End Function

    ''' <summary>A step filling the dialog of that type once it shows, then pressing its button.</summary>
    Private Shared Function Fill(Of T As Form)(act As Action(Of T), button As Func(Of T, Button)) As Func(Of Boolean)
        Return Function()
                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(o) o.Visible)
                   If f Is Nothing Then Return False
                   act(f)
                   DialogAnswers.Press(button(f))
                   Return True
               End Function
    End Function

    ''' <summary>A step waiting until no dialog of that type is open.</summary>
    Private Shared Function Closed(Of T As Form)() As Func(Of Boolean)
        Return Function() Not Application.OpenForms.OfType(Of T)().Any()
    End Function

    <Fact>
    Public Sub The_radial_menus_New_Receipt_takes_a_payment_into_the_customers_and_the_banks_ledgers()
        Dim business = Customer(), account = Bank(), waiting = True
        ' A receipt of the customer into the bank; the second one's box is unticked again before Save.
        Dim receipt = Function(amount As Decimal, untick As Boolean) Fill(Of New_Receipt)(Sub(f)
                                                                                               f.LookUpEdit1.EditValue = business
                                                                                               f.AmountSpinEdit.EditValue = amount
                                                                                               f.CheckEdit1.Checked = True
                                                                                               f.LookUpEdit2.EditValue = account
                                                                                               f.CheckEdit1.Checked = Not untick
                                                                                           End Sub, Function(f) f.SimpleButton1)
        Run(New Control,
            Click(MitaTix.My.MyProject.Forms.Startup.BarButtonItem168), receipt(300D, False), Closed(Of New_Receipt)(),
            Click(MitaTix.My.MyProject.Forms.Startup.BarButtonItem168), receipt(100D, True),
            Closed(Of New_Receipt)(),
            Function()
                waiting = Application.OpenForms.OfType(Of WaitForm1)().Any()
                Return True
            End Function)

        ' The second receipt's bank was picked and then its box unticked: it goes to the customer's ledger only.
        Assert.Equal({"Payment", "RC006", 100.0, DBNull.Value, 1400.0}, Ledger("Business Balance Ledger", "Identy", business))
        Assert.Equal({"Payment", "RC005", 300.0, DBNull.Value, 5300.0}, Ledger("Bank Balance Ledger", "identy", account))
        Assert.Equal(DBNull.Value, Value("SELECT [Account Name] FROM Receipt WHERE [Receipt Number] = 'RC006' AND [Company Code] = @p0", _CompanyCode))
        Assert.Equal(6, Value("SELECT [New Receipt Last] FROM Company WHERE id = @p0", _CompanyCode))
        ' The save's wait indicator is gone once the form has closed.
        Assert.False(waiting)
    End Sub

    <Fact>
    Public Sub Receipt_With_Message_on_the_Business_Balance_screen_mails_the_ledger_and_then_sends_the_message()
        Dim business = Customer()
        Value("INSERT INTO [Business Balance] (Business, CreditDebit, [Company Code]) VALUES (@p0, 1000, @p1); SELECT 0", business, _CompanyCode)
        Dim screen As New frmBusiness_Balance
        ' The customer has no e-mail address and no mobile number, so each notice says where it stopped.
        Dim messages = Run(screen,
            Function() screen.AdvBandedGridView2.DataRowCount = 1,
            Function()
                screen.AdvBandedGridView2.FocusedRowHandle = 0
                ' What its Mail > Receipt With Message item does.
                screen.BeginInvoke(New MethodInvoker(Sub() screen.Reporting(MitaTix.Reporting.MAIL_RECEIPT_ALSO_MESSAGE)))
                Return True
            End Function,
            Function() Not Application.OpenForms.OfType(Of frmUserBalanceNotify)().Any() AndAlso Not Application.OpenForms.OfType(Of WaitForm1)().Any())

        Assert.Equal({"Business Email address not available.", "Mobile Number not available"}, messages)
    End Sub

    <Fact>
    Public Sub Local_Backup_zips_the_database_file_in_the_programs_folder()
        ' The database as ./start.sh keeps it: "DrateNex Office.mdf" in the program's folder.
        File.WriteAllText("DrateNex Office.mdf", "the database")
        Dim target = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ShivaBackup")
        Dim screen As New Backup
        Run(screen,
            Function()
                DialogAnswers.Press(screen.DropDownButton4)
                Return True
            End Function,
            Function()
                ' The save dialog: the backup's path typed as its file name, then Save.
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Save backup File")
                If dialog Is Nothing Then Return False
                DialogAnswers.AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = target
                DialogAnswers.Press(DialogAnswers.AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save"))
                Return True
            End Function,
            Function() File.Exists(target))

        Using zip As New ZipFile(target), entry = zip.GetInputStream(zip.GetEntry("DrateNex Office.mdf")), reader As New StreamReader(entry)
            Assert.Equal("the database", reader.ReadToEnd())
        End Using
        File.Delete(target)
        File.Delete("DrateNex Office.mdf")
    End Sub

    <Fact>
    Public Sub A_receipt_made_from_the_Receipt_list_shows_there_and_Remove_takes_it_and_its_ledger_postings_back()
        Dim business = Customer(), account = Bank()
        Dim list As New Receipt
        Run(list,
            Press("New"),
            Fill(Of New_Receipt)(Sub(f)
                                     f.LookUpEdit1.EditValue = business
                                     f.AmountSpinEdit.EditValue = 300D
                                     f.CheckEdit1.Checked = True
                                     f.LookUpEdit2.EditValue = account
                                 End Sub, Function(f) f.SimpleButton1),
            Closed(Of New_Receipt)(),
            Function()
                ' The list shows it; its card is picked for Remove.
                If list.TileView1.RowCount <> 1 Then Return False
                list.TileView1.FocusedRowHandle = 0
                Return True
            End Function,
            Press("Remove"),
            Fill(Of New_Receipt)(Sub(f) Assert.Equal(300.0, CDbl(f.AmountSpinEdit.EditValue)), Function(f) f.SimpleButton1),
            Closed(Of New_Receipt)())

        Assert.Equal(0, Value("SELECT COUNT(*) FROM Receipt WHERE [Company Code] = @p0", _CompanyCode))
        Assert.Equal({"Payment Return", "RC005", DBNull.Value, 300.0, 1000.0}, Ledger("Business Balance Ledger", "Identy", business))
        Assert.Equal({"Payment Return", "RC005", DBNull.Value, 300.0, 5000.0}, Ledger("Bank Balance Ledger", "identy", account))
    End Sub

    <Fact>
    Public Sub Adjust_on_the_Bank_Balance_screen_posts_to_the_chosen_banks_ledger()
        Bank()
        Dim account = Bank()
        Dim screen As New frmBank_Balance_List
        Dim view = screen.AdvBandedGridView1
        Run(screen,
            Function() view.RowCount = 2,
            Function()
                view.FocusedRowHandle = Enumerable.Range(0, 2).First(Function(i) CInt(view.GetRowCellValue(i, screen.colBankName1)) = account)
                Return True
            End Function,
            Function() screen.GridView1.DataRowCount = 1,
            Press("Adjust"),
            Fill(Of New_Bank_Ledger)(Sub(f)
                                         f.SpinEdit1.EditValue = 250D
                                         f.ComboBoxEdit1.SelectedIndex = 1
                                     End Sub, Function(f) f.SimpleButton1),
            Function() screen.GridView1.DataRowCount = 2)

        Assert.Equal({"Adjust", DBNull.Value, DBNull.Value, 250.0, 4750.0}, Ledger("Bank Balance Ledger", "identy", account))
    End Sub

    <Fact>
    Public Sub The_GSTR_1_summary_shows_the_sales_of_the_month_and_year_picked_on_Return_View()
        Dim buyer = Customer("30AAAAA0000A1Z5"), month = Now.ToString("MMMM", Globalization.CultureInfo.InvariantCulture)
        ' Invoice ID, buyer, month, lines, each line's taxable value, CGST (as SGST) and IGST rate: a B2B sale of another
        ' month, one of two lines of this month, and this month's B2C sales within Goa and of over 2,50,000 to Delhi.
        For Each sale In {({"S-0", buyer, Now.AddMonths(1).ToString("MMMM", Globalization.CultureInfo.InvariantCulture), 1, 50.0, 9, 0}), ({"S-1", buyer, month, 2, 100.0, 9, 0}),
                          ({"S-2", Customer(), month, 1, 1000.0, 9, 0}), ({"S-3", Customer(, "Delhi"), month, 1, 300000.0, 0, 18})}
            Dim taxable = sale(3) * sale(4), tax = taxable * (2 * sale(5) + sale(6)) / 100
            Dim id = Value("INSERT INTO [Sale Invoice] ([Invoice ID], [Business Name], [Company Code], Month, Year, [Total Tax], [Grand Total], [Total CGST], [Total SGST], [Total IGST]) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p7, @p8); SELECT SCOPE_IDENTITY()", sale(0), sale(1), _CompanyCode, sale(2), Now.Year, tax, taxable + tax, taxable * sale(5) / 100, taxable * sale(6) / 100)
            For line = 1 To sale(3)
                Value("INSERT INTO [Sale Invoice Item List] ([Invoice Code], [Company Code], [Taxable Values], [CGST Amt.], [SGST Amt.], [IGST Amt.], [CESS Amt.], [Total Amt.]) VALUES (@p0, @p1, @p2, @p3, @p3, @p4, 0, @p5); SELECT 0", id, _CompanyCode, sale(4), sale(4) * sale(5) / 100, sale(4) * sale(6) / 100, sale(4) * (100 + 2 * sale(5) + sale(6)) / 100)
            Next
        Next
        Dim screen As New frmMonthly_Report
        Dim overview As DataTable = Nothing, pie As String() = Nothing
        Run(screen,
            Function()
                ' The greeting on the screen's first show.
                Dim hi = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot screen.FindForm() AndAlso DialogAnswers.AllControls(f).OfType(Of Button)().Any(Function(b) b.Text = "OK"))
                If hi Is Nothing Then Return False
                DialogAnswers.Press(hi, "OK")
                Return True
            End Function,
            Function()
                DialogAnswers.AllControls(screen.OfficeNavigationBar1).OfType(Of Button)().First(Function(b) b.Text = Now.Year.ToString).PerformClick()
                ' Next month's sale first, then this month's: the sale pie follows the month picked.
                For Each picked In {Now.AddMonths(1).ToString("MMMM", Globalization.CultureInfo.InvariantCulture), month}
                    Dim link = DialogAnswers.AllControls(screen.NavBarControl1).OfType(Of LinkLabel)().First(Function(l) l.Text = picked)
                    GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                Next
                pie = screen.ChartControl1.Series(0).Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().Select(Function(p) p.Argument.ToString & " " & p.Values(0).ToString).ToArray()
                Return True
            End Function,
            Press("Summary"),
            Function()
                Dim summary = Application.OpenForms.OfType(Of frmGSTR_1_Summary)().FirstOrDefault(Function(f) f.GridControl5.DataSource IsNot Nothing)
                If summary Is Nothing Then Return False
                overview = CType(summary.GridControl5.DataSource, DataTable)
                summary.Close()
                Return True
            End Function)

        ' The overview's row of that name: count, CGST, IGST, taxable, total tax and total amount.
        Dim row = Function(name As String) overview.Rows.Cast(Of DataRow)().Single(Function(r) r("Name") = name).ItemArray.Select(Function(v) v.ToString).Where(Function(v, i) {1, 2, 4, 6, 7, 8}.Contains(i)).ToArray()
        Assert.Equal({"1", "18", "0", "200", "36", "236"}, row("B2B Invoice"))
        Assert.Equal({"1", "0", "54000", "300000", "54000", "354000"}, row("B2C Large"))
        Assert.Equal({"1", "90", "0", "1000", "180", "1180"}, row("B2C Small"))
        Assert.Equal("54216", row("HSN Wise")(4))
        Assert.Equal({"IGST 54000", "CGST 108", "SGST 108", "CESS 0"}, pie)
    End Sub
End Class
