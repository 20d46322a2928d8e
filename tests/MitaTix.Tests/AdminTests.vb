Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports Microsoft.Win32
Imports MitaTix

''' <summary>
''' The settings and administration jobs, each reached as a user reaches it: the backstage's Info page (Email and SMS
''' Manager, the Manage Credentials menu, Send Report) and Account page (activation, About, colour and theme), the main
''' window's ribbon, header and status bar, and the licence. Each test keeps to a company of its own.
''' </summary>
<Collection("Database")>
Public Class AdminTests
    ''' <summary>
    ''' The shared database fixture of the "Database" collection. xUnit runs the tests of one
    ''' collection one after another, so these tests never meet on the server at the same moment.
    ''' </summary>
    ReadOnly db As SqlServerFixture

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a company of its own
    ''' and sets the program's session globals afresh: company name, code and state, user 1, and an
    ''' empty Login_Json.
    ''' </summary>
    Public Sub New(db As SqlServerFixture)
        Me.db = db
        ' Six hex digits of a new GUID keep the name unique across tests and runs. A name looks
        ' like "Admin Works 3f9a1c", and the tests search it by its prefix.
        _CompayName = "Admin Works " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' SCOPE_IDENTITY in the same batch returns the id the insert just gave. That id becomes
        ' the company code the program works under.
        _CompanyCode = Value("INSERT INTO Company (CompanyName, CompanyState) VALUES (@p0, 'Goa'); SELECT SCOPE_IDENTITY()", _CompayName)
        ' User 1 is the login that later tests find named "admin" with the Admin role. Setting it
        ' here stands for admin having signed in.
        _CompanyState = "Goa" : _UserName = 1 : _globalloginJson = New Login_Json
    End Sub

    Private Function Value(sql As String, ParamArray values As Object()) As Object
        Dim rows = db.Query(sql, values).Rows
        Return If(rows.Count = 0, Nothing, rows(0)(0))
    End Function

    ''' <summary>Runs open (which shows the screen modally) while the open forms are answered with the steps in turn: each
    ''' step is offered the forms, topmost first, until it acts on one.</summary>
    Private Shared Sub Use(open As Action, ParamArray steps As Func(Of Form, Boolean)())
        ' A queue keeps the steps in strict order. Only the step at the front is ever tried.
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        ' Peek runs the front step on the offered form. Only when it returns True does Dequeue
        ' remove it; IsNot Nothing is always True for a dequeued delegate, so it just lets the
        ' removal sit in the AndAlso chain. A step that returns False stays at the front and is
        ' offered the next form.
        Using answers As New DialogAnswers(Function(f) todo.Count > 0 AndAlso todo.Peek()(f) AndAlso todo.Dequeue() IsNot Nothing, 40)
            ' open blocks while the modal screen shows. Every step therefore has to be done by
            ' DialogAnswers from inside that loop.
            open()
            ' Names the first step not done. With 4 steps and 2 still queued, 4 - 2 + 1 gives step
            ' 3.
            Assert.False(answers.TimedOut, "step " & (steps.Length - todo.Count + 1) & " never came to pass")
        End Using
    End Sub

    ''' <summary>Shows a backstage page (Info, Account) in a window, as the backstage shows it beside its list.</summary>
    Private Shared Function Page(content As Control) As Action
        ' Returns the showing as an action rather than showing it here. This lets Use set up the
        ' answers before the modal loop starts. The host is disposed once ShowDialog returns, and
        ' the content goes with it.
        Return Sub()
                   Using host As New Form With {.Size = New Drawing.Size(900, 650)}
                       host.Controls.Add(content)
                       host.ShowDialog()
                   End Using
               End Sub
    End Function

    ''' <summary>A step closing the window of the backstage page.</summary>
    Private Shared Function Done(content As Control) As Func(Of Form, Boolean)
        ' FindForm gives the host window of the page. The step therefore matches only that window
        ' and closes it, which ends Page's ShowDialog and with it Use.
        Return Function(f) f Is content.FindForm() AndAlso Act(AddressOf f.Close)
    End Function

    ''' <summary>
    ''' Runs the action and returns True. This lets a side effect end an AndAlso chain and mark the
    ''' step as taken.
    ''' </summary>
    Private Shared Function Act(action As Action) As Boolean
        action()
        Return True
    End Function

    ''' <summary>A step clicking the button, once its form is the one offered.</summary>
    Private Shared Function Press(button As Button) As Func(Of Form, Boolean)
        ' Forms other than the button's own are refused. A dialog opened on top of the button's
        ' form is therefore never clicked by mistake.
        Return Function(f) f Is button.FindForm() AndAlso Act(Sub() DialogAnswers.Press(button))
    End Function

    ''' <summary>A click of a menu or ribbon item (or of a label), posted as a click is, so the dialog it opens is answered.</summary>
    Private Shared Function Click(item As BarItem) As Func(Of Form, Boolean)
        ' Accepts whatever form is offered. BeginInvoke posts PerformClick to that form's message
        ' queue, so the step returns at once. The modal dialog the item opens can then be offered
        ' to the next step. A direct call would block inside this step until that dialog closed.
        Return Function(f) Act(Sub() f.BeginInvoke(New MethodInvoker(AddressOf item.PerformClick)))
    End Function

    ''' <summary>
    ''' Control.OnClick is protected, so it is reached by reflection. It is posted with BeginInvoke
    ''' for the same reason Click posts its call: the dialog the label opens must not block the
    ''' step.
    ''' </summary>
    Private Shared Sub ClickLabel(label As Control)
        label.BeginInvoke(New MethodInvoker(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})))
    End Sub

    ''' <summary>A step answering the message (a message box or a flyout) that says text, with its first button (OK, Yes).</summary>
    Private Shared Function Said(text As String) As Func(Of Form, Boolean)
        ' Only a form of exactly type Form, or a FlyoutDialog, is taken. A screen derived from
        ' Form that happens to carry a matching label is left alone. The text is matched with
        ' Contains, so a fragment of the message is enough. The form's AcceptButton is pressed
        ' when it is a Button; otherwise the first Button AllControls yields is pressed.
        Return Function(f) (f.GetType() Is GetType(Form) OrElse TypeOf f Is DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog) AndAlso
                           DialogAnswers.AllControls(f).OfType(Of Label)().Any(Function(l) l.Text.Contains(text)) AndAlso Act(Sub() DialogAnswers.Press(If(TryCast(f.AcceptButton, Button), DialogAnswers.AllControls(f).OfType(Of Button)().First())))
    End Function

    ''' <summary>A step filling the grid's edit form with the texts, in the order of its boxes, then Update.</summary>
    Private Shared Function EditForm(ParamArray texts As String()) As Func(Of Form, Boolean)
        Return Function(f)
                   ' The grid's edit form is recognised by its type name alone.
                   If f.GetType().Name <> "EditForm" Then Return False
                   ' The texts fill the boxes in the order AllControls returns them. Boxes beyond
                   ' the texts keep their contents; more texts than boxes would throw.
                   Dim boxes = DialogAnswers.AllControls(f).OfType(Of TextBox)().ToList()
                   For i = 0 To texts.Length - 1
                       boxes(i).Text = texts(i)
                   Next
                   ' Presses the button captioned "Update". The grid's edit form saves the row on
                   ' that button.
                   DialogAnswers.Press(f, "Update")
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Walks the data rows from 0 to DataRowCount - 1 and focuses the first whose cell
    ''' Object.Equals the value. If none matches it returns False, so a step built on it is not
    ''' taken and is offered again on later forms.
    ''' </summary>
    Private Shared Function Focus(view As DevExpress.XtraGrid.Views.Grid.GridView, field As String, value As Object) As Boolean
        For handle = 0 To view.DataRowCount - 1
            If Equals(view.GetRowCellValue(handle, field), value) Then view.FocusedRowHandle = handle : Return True
        Next
        Return False
    End Function

    <Fact>
    Public Sub The_schema_patch_at_start_adds_the_bank_columns_once_and_keeps_the_businesses()
        ' The business is added before the columns are dropped. The test can then show that the
        ' patch leaves existing rows in place.
        Dim business = Value("INSERT INTO Business ([Business Name], [User Name], State, [Company Code]) VALUES ('Kept', 'K', 'Goa', @p0); SELECT SCOPE_IDENTITY()", _CompanyCode)
        ' Dropping the three columns gives the patch something to add back. The trailing SELECT 0
        ' gives Value a row to return.
        Value("ALTER TABLE Company DROP COLUMN ActiveBank; ALTER TABLE Banks DROP COLUMN [Branch Name]; ALTER TABLE Banks DROP COLUMN [IFSC Code]; SELECT 0")
        ' As Startup runs it after the server dialog, and again at the next start, when the columns are there.
        RibbonClass.FireUpdateDatabaseQuery()
        ' The second run finds the columns already there and must leave them as they are.
        RibbonClass.FireUpdateDatabaseQuery()
        ' Writing into ActiveBank, Branch Name and IFSC Code proves that all three columns are
        ' back.
        Value("UPDATE Company SET ActiveBank = 3 WHERE id = @p0; INSERT INTO Banks ([Bank Name], [Branch Name], [IFSC Code], [Company Code]) VALUES ('B', 'Panaji', 'SBIN1', @p0); SELECT 0", _CompanyCode)
        Assert.Equal(3, Value("SELECT ActiveBank FROM Company WHERE id = @p0", _CompanyCode))
        Assert.Equal("SBIN1", Value("SELECT [IFSC Code] FROM Banks WHERE [Branch Name] = 'Panaji' AND [Company Code] = @p0", _CompanyCode))
        ' Widening Business Name rebuilds nothing away: the business is there and new ones are numbered after it.
        Assert.Equal("Kept", Value("SELECT [Business Name] FROM Business WHERE id = @p0", business))
        ' The comparison runs on two Objects through late binding. A new id greater than the kept
        ' one shows that the identity still counts on from the old rows.
        Assert.True(Value("INSERT INTO Business ([Business Name], [User Name], State, [Company Code]) VALUES ('New', 'N', 'Goa', @p0); SELECT SCOPE_IDENTITY()", _CompanyCode) > business)
    End Sub

    ''' <summary>The licence's state in the registry (the run's HOME), put back after the test.</summary>
    Private Shared Sub WithLicence(start As Date, test As Action)
        ' The key under HKCU where this test keeps the trial's start.
        Const path = "Software\Licensing\Jasmine Studio\Speech"
        Dim saved As Object
        ' CreateSubKey opens the key, or creates it on a fresh profile. The earlier "Start" value,
        ' if any, is saved before it is overwritten.
        Using key = Registry.CurrentUser.CreateSubKey(path)
            saved = key.GetValue("Start")
            ' Written as yyyy-MM-dd text, for example sixteen days before today in the expiry
            ' test.
            key.SetValue("Start", start.ToString("yyyy-MM-dd"))
        End Using
        Try
            test()
        Finally
            Using key = Registry.CurrentUser.CreateSubKey(path)
                If saved Is Nothing Then key.DeleteValue("Start") Else key.SetValue("Start", saved)
            End Using
            ' Setting a My.Forms default instance to Nothing disposes it. The next use of Trial
            ' then builds a fresh form rather than reaching the closed one.
            MitaTix.My.MyProject.Forms.Trial = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub An_expired_trial_lets_nobody_go_on_and_ends_the_program()
        ' Stays Nothing until the first Trial form is seen. It also serves as the guard that
        ' records only that first one.
        Dim shown As Object() = Nothing
        ' A start sixteen days back is the case this test expects the licence check to read as
        ' expired.
        WithLicence(Today.AddDays(-16),
            Sub()
                Using host As New Form, answers As New DialogAnswers(
                    Function(f)
                        Dim trial = TryCast(f, Trial)
                        ' Any later Trial, or any other form, returns False and is left alone.
                        If trial Is Nothing OrElse shown IsNot Nothing Then Return False
                        Dim main = MitaTix.My.MyProject.Forms.Startup
                        ' Snapshots the Trial's button state and text and the main window's label
                        ' and third button, all before Close.
                        shown = {trial.SimpleButton1.Enabled, trial.SimpleButton1.Text.Contains("Product Expired!!!"), main.LabelControl2.Text.Contains("Product Expired"), main.SimpleButton3.Text}
                        ' Closing the Trial lets Activation carry on and end the program.
                        trial.Close()
                        Return True
                    End Function, 30)
                    ' As the start checks the licence; the program ends itself (Application.Exit ends this loop).
                    AddHandler host.Shown, Sub() XtraClasses.Activation()
                    Application.Run(host)
                    Assert.False(answers.TimedOut)
                End Using
            End Sub)
        ' The expected snapshot: the Trial's button disabled and captioned with the expiry, the
        ' main label saying so, and the main window's button reading "Over".
        Assert.Equal({False, True, True, "Over"}, shown)
    End Sub

    <Fact>
    Public Sub Activation_is_refused_and_no_key_is_taken_so_the_product_stays_on_trial()
        ' retry keeps the activation button's caption as it reads after the failure.
        Dim account As New Acount
        Dim retry As String = Nothing
        Use(Page(account),
            Press(account.DropDownButton3),
            Function(f) TypeOf f Is Activatebox AndAlso Act(Sub() DialogAnswers.Press(CType(f, Activatebox).SimpleButton1)),
            Said("Activation Failed!"),
            Function(f)
                Dim box = TryCast(f, Activatebox)
                If box Is Nothing OrElse Not box.SimpleButton1.Enabled Then Return False
                retry = box.SimpleButton1.Text
                ClickLabel(box.LabelControl4)
                Return True
            End Function,
            Function(f) TypeOf f Is Enter_Key AndAlso Act(Sub()
                                                              ' Types a key in four groups and submits it with
                                                              ' SimpleButton1. The message that follows refuses
                                                              ' it.
                                                              CType(f, Enter_Key).TextEdit1.Text = "AAAA-BBBB-CCCC-DDDD"
                                                              DialogAnswers.Press(CType(f, Enter_Key).SimpleButton1)
                                                          End Sub),
            Said("can't be verified"),
            Function(f) TypeOf f Is Enter_Key AndAlso Act(Sub() DialogAnswers.Press(CType(f, Enter_Key).SimpleButton2)),
            Function(f) TypeOf f Is Activatebox AndAlso Act(Sub() DialogAnswers.Press(CType(f, Activatebox).SimpleButton2)),
            Done(account))
        Assert.Equal("Failed, Try again", retry)
        ' A new LicenseManagement with the same arguments still reports "Trial". The refused key
        ' therefore left the licence where it was.
        Assert.Equal("Trial", New Workstation.LicenseManagement("Speech", _ProductName, 15).License)
    End Sub

    <Fact>
    Public Sub About_shows_the_version_and_the_licence_s_trial_expiry()
        Dim account As New Acount
        Dim shown As String() = Nothing
        Use(Page(account),
            Press(account.DropDownButton2),
            Function(f)
                Dim about = TryCast(f, About)
                If about Is Nothing Then Return False
                ' The three labels are read while About is still open, before SimpleButton1 closes
                ' it.
                shown = {about.LabelControl3.Text, about.LabelControl8.Text, about.LabelControl9.Text}
                DialogAnswers.Press(about.SimpleButton1)
                Return True
            End Function,
            Done(account))
        Dim licence As New Workstation.LicenseManagement("Speech", _ProductName, 15)
        ' The expiry label carries a <B> tag and a short date in the current culture, so the
        ' expected text is built the same way from the licence.
        Assert.Equal({"Jasmine Studio 1.1.2 build 3600", "Registration date: Unknown", "Trial expiration date: <B>" & licence.ExpireDate.ToShortDateString()}, shown)
        ' The Account page also shows the expiry, in its own long "dddd, dd MMM yy" form.
        Assert.Contains("Expire On: " & licence.ExpireDate.ToString("dddd, dd MMM yy"), account.LabelControl6.Text)
    End Sub

    <Fact>
    Public Sub The_colour_and_theme_apply_at_once_the_colour_stays_for_the_next_start_and_zoom_sizes_the_font()
        Dim main = MitaTix.My.MyProject.Forms.Startup
        Dim account As New Acount
        Dim green As Object = Nothing
        Use(Page(account),
            Function(f)
                account.ComboBoxEdit1.SelectedItem = "Green"
                ' Read between the two colour changes. This shows that Green took effect on the
                ' main ribbon immediately, before the page closed.
                green = main.RibbonControl1.ColorScheme
                account.ComboBoxEdit1.SelectedItem = "DarkBlue"
                account.ComboBoxEdit2.SelectedItem = "Office Blue"
                f.Close()
                Return True
            End Function)
        Assert.Equal(DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Green, green)
        Assert.Equal("Office 2010 Blue", main.DefaultLookAndFeel1.LookAndFeel.SkinName)
        ' A second Startup, built as at the next start, already carries DarkBlue. The last colour
        ' was therefore kept, not only applied to the open window.
        Using nextStart As New Startup
            Assert.Equal(DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.DarkBlue, nextStart.RibbonControl1.ColorScheme)
        End Using
        Try
            ' Zoom sets the shared default font. 12 gives exactly 12pt, while 8 comes out as
            ' 8.5pt, as the asserts expect.
            main.BarEditItem4.EditValue = 12
            Assert.Equal(12.0F, DevExpress.Utils.AppearanceObject.DefaultFont.Size)
            main.BarEditItem4.EditValue = 8
            Assert.Equal(8.5F, DevExpress.Utils.AppearanceObject.DefaultFont.Size)
        Finally
            ' DefaultFont is shared by every test, so it is reset whether or not the asserts
            ' passed.
            DevExpress.Utils.AppearanceObject.DefaultFont = New Drawing.Font("Segoe UI", 8.5F)
        End Try
    End Sub

    <Fact>
    Public Sub Email_Manager_saves_the_company_s_mail_settings_for_the_session()
        Dim info As New Info
        Use(Page(info),
            Press(info.DropDownButton3),
            Function(f)
                Dim mail = TryCast(f, Email_Manager)
                If mail Is Nothing Then Return False
                mail.EmailHostTextEdit.EditValue = "smtp.shop.test" : mail.FromTextEdit.EditValue = "bills@shop.test"
                mail.EmailPasswordTextEdit.EditValue = "secret" : mail.EmailDisplayNameTextEdit.EditValue = "Shop Bills"
                ' SimpleButton1 saves the four settings typed into the fields above it.
                DialogAnswers.Press(mail.SimpleButton1)
                Return True
            End Function,
            Done(info))
        ' Drops the default Email_Manager instance so a later test opens a new one.
        MitaTix.My.MyProject.Forms.Email_Manager = Nothing
        Assert.Equal({"smtp.shop.test", "bills@shop.test", "secret", "Shop Bills"}, {_EmailHost, _From, _EmailPassword, _EmailDisplayName})
        ' One concatenated query checks all four columns of the company's row. If any column were
        ' NULL, the whole text would be NULL and the assert would fail.
        Assert.Equal("smtp.shop.test|bills@shop.test|secret|Shop Bills", Value("SELECT EmailHost + '|' + [From] + '|' + EmailPassword + '|' + EmailDisplayName FROM Company WHERE id = @p0", _CompanyCode))
    End Sub

    <Fact>
    Public Sub SMS_Manager_saves_the_gateway_on_OK_and_nothing_on_Cancel()
        ' The gateway text carries the program's <MOBNO> and <MSG> placeholders for the number and
        ' the message.
        Const gateway = "http://127.0.0.1/send?to=<MOBNO>&text=<MSG>"
        Dim info As New Info
        ' Builds a step for one visit to the SMS Manager. It finds the SMS_Manager control inside
        ' the offered form, checks the window's title, fills in the URL and the expected response
        ' "OK", then presses the button with the given caption.
        Dim manager = Function(url As String, button As String) As Func(Of Form, Boolean)
                          Return Function(f)
                                     Dim sms = DialogAnswers.Find(Of SMS_Manager)(f)
                                     If sms Is Nothing OrElse f.Text <> "SMS Manager" Then Return False
                                     sms.SMSURLTextEdit.EditValue = url : sms.SMSResponseTextEdit.EditValue = "OK"
                                     DialogAnswers.Press(f, button)
                                     Return True
                                 End Function
                      End Function
        ' The manager is opened twice: first saved with OK, then a different URL is dismissed with
        ' Cancel. The asserts show the session globals and the company row both still hold the
        ' first gateway.
        Use(Page(info), Press(info.DropDownButton4), manager(gateway, "OK"), Press(info.DropDownButton4), manager("http://elsewhere/", "Cancel"), Done(info))
        Assert.Equal({gateway, "OK"}, {_SMSAPI, _SMSRESPONSE})
        Assert.Equal(gateway, Value("SELECT SMSURL FROM Company WHERE id = @p0", _CompanyCode))
    End Sub

    <Fact>
    Public Sub Add_User_adds_and_deletes_a_login_but_never_the_Admin()
        Dim info As New Info
        Dim users As Add_Users = Nothing, added As Object = Nothing
        ' Builds a step that waits for the Add_Users form, keeps it in users, and runs the given
        ' action on it.
        Dim onUsers = Function(action As Action(Of Add_Users)) As Func(Of Form, Boolean)
                       Return Function(f)
                                  users = TryCast(f, Add_Users)
                                  Return users IsNot Nothing AndAlso Act(Sub() action(users))
                              End Function
                   End Function
        Use(Page(info),
            Click(info.BarButtonItem6),
            onUsers(Sub(u) DialogAnswers.Press(u.SimpleButton1)),
            EditForm("clerk50", "pw50"),
            onUsers(Sub(u)
                     ' Read while the dialog is still open. This shows the new login was written
                     ' at once, not on closing.
                     added = Value("SELECT UserPassword FROM Login WHERE UserName = 'clerk50'")
                     ' Focusing the Admin row and pressing SimpleButton3 must be refused with the
                     ' message the next step answers.
                     Focus(u.GridView1, "RoleMode", "Admin")
                     DialogAnswers.Press(u.SimpleButton3)
                 End Sub),
            Said("You can't delete admin"),
            onUsers(Sub(u)
                     ' Deleting the new clerk needs no confirmation, so the next step just closes
                     ' the window with SimpleButton4.
                     Focus(u.GridView1, "UserName", "clerk50")
                     DialogAnswers.Press(u.SimpleButton3)
                 End Sub),
            onUsers(Sub(u) DialogAnswers.Press(u.SimpleButton4)),
            Done(info))
        Assert.Equal("pw50", added)
        Assert.Null(Value("SELECT id FROM Login WHERE UserName = 'clerk50'"))
        Assert.Equal("admin", Value("SELECT UserName FROM Login WHERE RoleMode = 'Admin'"))
    End Sub

    <Fact>
    Public Sub Allowed_Company_gives_a_user_a_company_and_takes_it_back()
        Dim clerk = Value("INSERT INTO Login (UserName, UserPassword) VALUES ('clerk51', 'pw'); SELECT SCOPE_IDENTITY()")
        Dim info As New Info
        Dim allowedMeanwhile As Object = Nothing
        Use(Page(info),
            Click(info.BarButtonItem7),
            Function(f)
                Dim allowed = TryCast(f, frmAllowedCompany)
                If allowed Is Nothing Then Return False
                ' Picks the user in the lookup and focuses this test's company in the first grid.
                ' SimpleButton1 then grants it.
                allowed.LookUpEdit1.EditValue = clerk
                Focus(allowed.GridView1, "id", _CompanyCode)
                DialogAnswers.Press(allowed.SimpleButton1)
                Return True
            End Function,
            Function(f)
                Dim allowed = TryCast(f, frmAllowedCompany)
                ' Waits until the second grid lists exactly one row, the new grant. Until then the
                ' step returns False and is offered again.
                If allowed Is Nothing OrElse allowed.GridView2.DataRowCount <> 1 Then Return False
                ' Read while the window is open, so the grant is shown saved at once.
                ' SimpleButton2 then takes it back, and SimpleButton3 is pressed after it.
                allowedMeanwhile = Value("SELECT Company FROM AllowUserForCompany WHERE UserName = @p0", clerk)
                allowed.GridView2.FocusedRowHandle = 0
                allowed.SimpleButton2.PerformClick()
                DialogAnswers.Press(allowed.SimpleButton3)
                Return True
            End Function,
            Done(info))
        Assert.Equal(_CompanyCode, allowedMeanwhile)
        Assert.Null(Value("SELECT id FROM AllowUserForCompany WHERE UserName = @p0", clerk))
    End Sub

    <Fact>
    Public Sub Select_Company_s_search_lists_only_the_user_s_companies()
        ' The second company's name starts with this test's name. A search for the prefix matches
        ' both, for example "Admin Works 3f9a1c" and "Admin Works 3f9a1c Not Allowed", yet only
        ' the first is in _availablecompany.
        Value("INSERT INTO Company (CompanyName, CompanyState) VALUES (@p0, 'Goa'); SELECT 0", _CompayName & " Not Allowed")
        _availablecompany.Clear() : _availablecompany.Add(_CompanyCode)
        Dim listed As Object() = Nothing
        ' As the start opens it (Startup.ShowSelectCompany).
        Use(Sub() Child(New Select_Company(), False),
            Function(f)
                Dim companies = TryCast(f, Select_Company)
                If companies Is Nothing Then Return False
                companies.SearchControl3.EditValue = _CompayName
                ' Collects the id of every row left after the search; exactly one, this test's
                ' company, is expected.
                listed = Enumerable.Range(0, companies.AdvBandedGridView1.DataRowCount).Select(Function(h) companies.AdvBandedGridView1.GetRowCellValue(h, "id")).ToArray()
                Return Act(AddressOf f.Close)
            End Function)
        Assert.Equal(New Object() {_CompanyCode}, listed)
    End Sub

    <Fact>
    Public Sub Select_Company_removes_the_company_right_clicked_by_its_menu_s_Delete()
        Dim closing = CInt(Value("INSERT INTO Company (CompanyName, CompanyState) VALUES ('Closing Works', 'Goa'); SELECT SCOPE_IDENTITY()"))
        ' Both companies are available, so the grid holds two rows and the search for the closing
        ' one looks at rows 0 and 1 only.
        _availablecompany.Clear() : _availablecompany.AddRange({_CompanyCode, closing})
        Dim menu As ContextMenuStrip = Nothing
        Use(Sub() Child(New Select_Company(), False),
            Function(f)
                Dim companies = TryCast(f, Select_Company)
                If companies Is Nothing Then Return False
                ' The grid's rows are reached through a DataGridView found inside GridControl1.
                ' Its display rectangle gives a point on the row to right-click.
                Dim table = DialogAnswers.Find(Of DataGridView)(companies.GridControl1)
                Dim row = table.GetRowDisplayRectangle(Enumerable.Range(0, 2).First(Function(h) Equals(companies.AdvBandedGridView1.GetRowCellValue(h, "id"), closing)), False)
                ' OnMouseDown is protected, so reflection calls it with a right button five pixels
                ' inside the row. The grid's own mouse handling then runs as for a real
                ' right-click.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(table, {New MouseEventArgs(MouseButtons.Right, 1, row.X + 5, row.Y + 5, 0)})
                ' fMenu is a private field of PopupMenu, read by reflection to reach the
                ' ContextMenuStrip it shows. If the menu was never built, menu stays Nothing, and
                ' Assert.NotNull reports that after the screen closes.
                menu = CType(GetType(PopupMenu).GetField("fMenu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(companies.PopupMenu1), ContextMenuStrip)
                menu?.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Delete").PerformClick()
                menu?.Close()
                Return Act(AddressOf f.Close)
            End Function)
        Assert.NotNull(menu)
        ' Expects {0, 1}: the right-clicked company is gone and this test's company is still
        ' there.
        Assert.Equal({0, 1}, {CInt(Value("SELECT COUNT(*) FROM Company WHERE id = @p0", closing)), CInt(Value("SELECT COUNT(*) FROM Company WHERE id = @p0", _CompanyCode))})
    End Sub

    <Fact>
    Public Sub Allowed_Actions_takes_Expenses_from_a_user_who_after_sign_in_is_refused_it_but_gets_Receipt()
        Dim clerk = Value("INSERT INTO Login (UserName, UserPassword, Json) VALUES ('clerk52', 'pw52', '{""Expenses"":1,""Receipt"":1}'); SELECT SCOPE_IDENTITY()")
        Dim info As New Info
        Use(Page(info),
            Click(info.BarButtonItem8),
            Function(f)
                Dim actions = TryCast(f, frmAllowedAction)
                If actions Is Nothing Then Return False
                actions.LookUpEdit1.EditValue = clerk
                ' Item 0 is Expenses. Unchecking it and saving with SimpleButton1 turns its 1 into
                ' 0 in the clerk's Json, while Receipt keeps 1.
                actions.CheckedListBoxControl1.SetItemCheckState(0, CheckState.Unchecked)
                DialogAnswers.Press(actions.SimpleButton1)
                Return True
            End Function,
            Done(info))
        Assert.Equal("{""Expenses"":0,""Receipt"":1}", Value("SELECT Json FROM Login WHERE id = @p0", clerk))
        ' Login 1 keeps both rights, so only the chosen user was changed.
        Assert.Equal("{""Expenses"":1,""Receipt"":1}", Value("SELECT Json FROM Login WHERE id = 1"))

        ' The clerk signs in (the sign-in card as Startup shows it) and asks for Expense Studio, then Receipt.
        Dim main = MitaTix.My.MyProject.Forms.Startup
        Dim card As New Sign_in
        ' The sign-in card in a FlyoutDialog owned by the main window, as Startup shows it.
        Dim signIn As New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(main, card)
        Use(Sub() signIn.ShowDialog(),
            Function(f) f Is card.FindForm() AndAlso Act(Sub()
                                                             card.TextEdit1.Text = "clerk52" : card.TextEdit2.Text = "pw52"
                                                             DialogAnswers.Press(card.SimpleButton1)
                                                         End Sub))
        ' The panel's children before the refused request. Comparing them afterwards shows that
        ' nothing was opened.
        Dim before = main.PanelControl1.Controls.Cast(Of Control)().ToList()
        Using host As New Form
            ' ClickRibbon runs inside a host form's modal loop, so the "Permission Denied!!"
            ' message it brings up can be answered before the host closes.
            Use(Sub() host.ShowDialog(), Function(f) f Is host AndAlso DialogAnswers.ClickRibbon(main.BarButtonItem109),
                Said("Permission Denied!!"), Function(f) f Is host AndAlso Act(AddressOf host.Close))
        End Using
        Assert.Equal(before, main.PanelControl1.Controls.Cast(Of Control)().ToList())
        ' Receipt is still allowed, so opening it from the ribbon puts a Receipt first in the
        ' panel.
        DialogAnswers.OpenFromRibbon(main.BarButtonItem39)
        Assert.IsType(Of Receipt)(main.PanelControl1.Controls(0))
    End Sub

    <Fact>
    Public Sub Manage_Credentials_adds_staff_keeps_the_admin_and_refreshes_the_user_s_companies()
        ' Grants user 1 the company and empties _availablecompany. Finding the company there at
        ' the end shows the window refreshed the user's companies.
        Value("INSERT INTO AllowUserForCompany (UserName, Company) VALUES (1, @p0); SELECT 0", _CompanyCode)
        _availablecompany.Clear()
        Dim clerk = Value("INSERT INTO Login (UserName, UserPassword, Json) VALUES ('clerk53', 'pw53', '{""Expenses"":0,""Receipt"":1}'); SELECT SCOPE_IDENTITY()")
        Dim info As New Info, actions As String() = Nothing
        ' Builds a step that selects one of the pane's pages and presses the Button with the given
        ' caption found among the pane's controls.
        Dim header = Function(pick As Func(Of Manage_Credentials, DevExpress.XtraBars.Navigation.NavigationPage), caption As String) As Func(Of Form, Boolean)
                         Return Function(f)
                                    Dim credentials = TryCast(f, Manage_Credentials)
                                    If credentials Is Nothing Then Return False
                                    credentials.NavigationPane1.SelectedPage = pick(credentials)
                                    DialogAnswers.Press(DialogAnswers.AllControls(credentials.NavigationPane1).OfType(Of Button)().First(Function(b) b.Text = caption))
                                    Return True
                                End Function
                     End Function
        Use(Page(info),
            Press(info.DropDownButton1),
            header(Function(c) c.NavigationPage1, "Add New"),
            EditForm("Cashier"),
            Function(f) TypeOf f Is Manage_Credentials AndAlso Focus(CType(f, Manage_Credentials).GridView1, "id", 1) AndAlso header(Function(c) c.NavigationPage3, "Delete")(f),
            Said("You can't delete admin domain"),
            Function(f)
                ' The Actions page shows a user's rights.
                Dim credentials = TryCast(f, Manage_Credentials)
                If credentials Is Nothing Then Return False
                credentials.NavigationPane1.SelectedPage = credentials.NavigationPage2
                credentials.LookUpEdit1.EditValue = clerk
                Dim rows = credentials.AdvBandedGridView1
                ' Each row becomes "Perform Mode". The clerk's {"Expenses":0,"Receipt":1} reads as
                ' "Expenses False" and "Receipt True".
                actions = Enumerable.Range(0, rows.DataRowCount).Select(Function(h) $"{rows.GetRowCellValue(h, "Perform")} {rows.GetRowCellValue(h, "Mode")}").ToArray()
                Return Act(AddressOf f.Close)
            End Function,
            Done(info))
        Assert.Equal({"Expenses False", "Receipt True"}, actions)
        ' The staff member added through the edit form is stored under the current company.
        Assert.Equal(_CompanyCode, Value("SELECT [Company Code] FROM Staff WHERE Staff = 'Cashier'"))
        Assert.Equal("admin", Value("SELECT UserName FROM Login WHERE id = 1"))
        Assert.Contains(CObj(_CompanyCode), _availablecompany.ToArray())
    End Sub

    <Fact>
    Public Sub Set_as_Master_PC_marks_this_PC_and_unmarks_it()
        Dim info As New Info
        Dim marked As Object = Nothing
        ' The checked item is toggled twice. In between, a step reads the registry value while the
        ' page is still open.
        Use(Page(info), Click(info.BarCheckItem1), Function(f) Act(Sub() marked = getreg(_ProductName, "whomasterpc")), Click(info.BarCheckItem1), Done(info))
        ' Expects "ok" while the PC is marked and an empty value once it is unmarked.
        Assert.Equal({"ok", ""}, {marked, getreg(_ProductName, "whomasterpc")})
    End Sub

    <Fact>
    Public Sub Options_puts_the_POS_button_in_the_header_and_keeps_the_choice()
        Dim main = MitaTix.My.MyProject.Forms.Startup
        ' Builds a step that sets the Options checkbox to the given value and confirms with
        ' SimpleButton1.
        Dim check = Function(value As Boolean) As Func(Of Form, Boolean)
                        Return Function(f)
                                   Dim options = TryCast(f, OptionsMenu)
                                   If options Is Nothing Then Return False
                                   options.CheckEdit1.Checked = value
                                   DialogAnswers.Press(options.SimpleButton1)
                                   Return True
                               End Function
                    End Function
        ' As the backstage's Options item opens it.
        Use(Sub() Child(New OptionsMenu, False), check(True))
        ' The choice is written to the registry as "True", and the header's POS button becomes
        ' Always visible at once.
        Assert.Equal({"True", "Always"}, {getreg(_ProductName, "posatmenuright"), main.BarButtonItem177.Visibility.ToString()})
        Dim shownChecked = False
        ' Reopening reads the checkbox as the form shows it, proving the saved choice is shown,
        ' before unchecking it.
        Use(Sub() Child(New OptionsMenu, False), Function(f) TypeOf f Is OptionsMenu AndAlso Act(Sub() shownChecked = CType(f, OptionsMenu).CheckEdit1.Checked), check(False))
        Assert.True(shownChecked)
        Assert.Equal(BarItemVisibility.Never, main.BarButtonItem177.Visibility)
    End Sub

    <Fact>
    Public Sub Help_shows_the_manual()
        ' Help.rtf goes under Help in the current directory. It is the smallest RTF that holds one
        ' plain sentence.
        IO.Directory.CreateDirectory("Help")
        IO.File.WriteAllText("Help/Help.rtf", "{\rtf1\ansi Press F1 for this manual.}")
        Dim shown As String() = Nothing
        Try
            ' As the backstage's Help item opens it.
            Use(Sub() HelpDialoge("Manual", "Help"),
                Function(f) TypeOf f Is Help_Group AndAlso Act(Sub()
                                                                   ' The rich editor's Text is the plain text of the
                                                                   ' RTF, trimmed of the trailing line end.
                                                                   shown = {CType(f, Help_Group).LabelControl1.Text, CType(f, Help_Group).RichEditControl1.Text.Trim()}
                                                                   f.Close()
                                                               End Sub))
        Finally
            ' Only the file is deleted; the Help directory stays for later runs.
            IO.File.Delete("Help/Help.rtf")
        End Try
        Assert.Equal({"Manual", "Press F1 for this manual."}, shown)
    End Sub

    <Fact>
    Public Sub An_error_is_reported_with_its_details_and_Send_Report_reports_too()
        Dim details As New List(Of String)
        Dim report = Function(f As Form) TypeOf f Is Report AndAlso Act(Sub() DialogAnswers.Press(CType(f, Report).SimpleButton1))
        Dim detail = Function(f As Form) As Boolean
                         ' The detail box is a plain Form titled "Message". Its first Label holds
                         ' the text that is recorded.
                         If f.GetType() IsNot GetType(Form) OrElse f.Text <> "Message" Then Return False
                         details.Add(DialogAnswers.Find(Of Label)(f).Text)
                         DialogAnswers.Press(f, "OK")
                         Return True
                     End Function
        Dim send = Function(f As Form) TypeOf f Is Report AndAlso Act(Sub() DialogAnswers.Press(CType(f, Report).SimpleButton2))
        Dim close = Function(f As Form) TypeOf f Is Report AndAlso Act(AddressOf f.Close)
        ' Any failure the program catches, as ErrorMessage shows it.
        Use(Sub() ErrorMessage(New InvalidOperationException("the ledger is locked")), Said("Please send us report"), report, detail, send, Said("Report sended"), close)
        Dim info As New Info
        ' Send Report from the Info page goes through the same report form without an error. Its
        ' details then read "Internal".
        Use(Page(info), Press(info.DropDownButton2), report, detail, close, Done(info))
        Assert.Contains("the ledger is locked", details(0))
        Assert.Equal("Internal", details(1))
        ' Drops the default Report instance so a later test starts with a fresh one.
        MitaTix.My.MyProject.Forms.Report = Nothing
    End Sub

    ''' <summary>
    ''' Starts the program as a user does (the server, admin's sign-in, the screens of a first run, admin's first
    ''' company, Management) and, once the main window shows, does the steps on it in turn; returns when the program ends.
    ''' </summary>
    Private Sub RunProgram(ParamArray steps As Func(Of Form, Boolean)())
        ' Grants user 1 this test's company, so the start's company choice has it to offer.
        Value("INSERT INTO AllowUserForCompany (UserName, Company) VALUES (1, @p0); SELECT 0", _CompanyCode)
        Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", "OnlyForLocalPC", "1")
        ' Forms already answered by the start-up handling are kept here. When they are offered
        ' again they are claimed with nothing done, so they never reach the steps.
        Dim answered As New HashSet(Of Form)
        Dim todo As New Queue(Of Func(Of Form, Boolean))(steps)
        Using answers As New DialogAnswers(
            Function(f)
                Dim signIn = DialogAnswers.Find(Of Sign_in)(f)
                If TypeOf f Is frmConnectionAdmine Then
                    ' Points the program's connection string at the test database. DialogResult
                    ' Yes closes the connection dialog as an accepted choice.
                    MitaTix.My.MySettings.Default("MitaTixConnectionString") = db.ConnectionString
                    f.DialogResult = DialogResult.Yes
                ElseIf answered.Contains(f) Then
                ElseIf signIn IsNot Nothing Then
                    signIn.TextEdit1.Text = "admin" : signIn.TextEdit2.Text = "admin"
                    DialogAnswers.Press(signIn.SimpleButton1)
                ElseIf TypeOf f Is frmWelcome OrElse TypeOf f Is frmWhats_New OrElse TypeOf f Is Trial OrElse TypeOf f Is Select_Company OrElse TypeOf f Is SelectMode Then
                    ' On with the first button: Next/Try/Go/Management.
                    DialogAnswers.Press(If(TryCast(f, Trial)?.SimpleButton1, If(TryCast(f, Select_Company)?.SimpleButton2, If(TryCast(f, SelectMode)?.SimpleButton1, DialogAnswers.Find(Of DevExpress.XtraEditors.SimpleButton)(f)))))
                Else
                    ' Every other form, the main window included, goes to the steps in order as in
                    ' Use, and is not marked as answered.
                    Return todo.Count > 0 AndAlso todo.Peek()(f) AndAlso todo.Dequeue() IsNot Nothing
                End If
                answered.Add(f)
                Return True
            End Function, 60)
            ' Runs the main form as the program's message loop. It returns only once Exit has
            ' closed the main window.
            Application.Run(MitaTix.My.MyProject.Forms.Startup)
            Assert.False(answers.TimedOut, "step " & (steps.Length - todo.Count + 1) & " never came to pass")
        End Using
    End Sub

    <Fact>
    Public Sub The_main_window_goes_to_POS_and_back_shows_the_user_and_the_notifications_and_Exit_ends_it()
        Dim main As Startup = Nothing
        Dim seen As New List(Of Object)
        ' Asks, through the Options' registry value, for the header's POS button, so the first
        ' step can see it Always visible.
        setreg(_ProductName, "posatmenuright", "True")
        RunProgram(
            Function(f)
                main = TryCast(f, Startup)
                ' Once the start's work is done: the home tiles are in and the progress is gone.
                If main Is Nothing OrElse Not main.Visible OrElse Not main.PanelControl1.Controls.OfType(Of frmtile)().Any() OrElse
                   main.BarEditItem3.Visibility <> BarItemVisibility.Never Then Return False
                ' The badge the start puts on the bell, and the header's POS button the options asked for.
                Dim badge = main.AdornerUIManager1.Elements.OfType(Of DevExpress.Utils.VisualEffects.Badge)().Single()
                seen.AddRange({badge.Visible, badge.Properties.Text, main.BarButtonItem177.Visibility})
                ' The bell's click opens the notifications. Its label is read, then the flyout is
                ' hidden before the user card is asked for.
                main.BarButtonItem134.PerformClick()
                seen.Add(main.LabelControl8.Text)
                main.FlyoutPanel3.HidePopup()
                Return Click(main.BarButtonItem13)(f)
            End Function,
            Function(f)
                Dim card = DialogAnswers.Find(Of UserInfo)(f)
                If card Is Nothing Then Return False
                seen.Add(card.LabelControl1.Text & ", " & card.LabelControl2.Text)
                ' The user card is hidden rather than closed. The POS button's click is then
                ' posted on the main window.
                f.Hide()
                Return Click(main.BarButtonItem176)(main)
            End Function,
            Function(f)
                Dim pos = DialogAnswers.Find(Of frmPOSMainScreen)(f)
                ' Waits until the POS screen has loaded its invoices. The main window's Visible is
                ' recorded as False while POS shows.
                If pos Is Nothing OrElse pos.SaleInvoiceBindingSource.Count = 0 Then Return False
                seen.Add(main.Visible)
                ' SimpleButton11 leaves POS, and the next step waits for the main window to be
                ' visible again.
                DialogAnswers.Press(pos.SimpleButton11)
                Return True
            End Function,
            Function(f)
                If f IsNot main OrElse Not main.Visible Then Return False
                ' Back in the main window: the backstage's Exit.
                main.RibbonControl1.Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Text = "File").PerformClick()
                DialogAnswers.Press(DialogAnswers.AllControls(main).OfType(Of Button)().First(Function(b) b.Text = "Exit"))
                Return True
            End Function)
        ' In order: the badge visible with "1", the POS button Always, the notifications label,
        ' "admin" with the company on the user card, and the main window hidden during POS.
        Assert.Equal(New Object() {True, "1", BarItemVisibility.Always, "There're no notification available", "admin, " & _CompayName, False}, seen.ToArray())
        ' Exit leaves the main form disposed.
        Assert.True(main.IsDisposed)
    End Sub
End Class
