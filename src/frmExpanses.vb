' Shows a company's expenses from a SQL data source and builds a contextual ribbon page of
' commands for them. The constructor fills the data source through refresh, and the new-expense
' commands call refresh again after their child form. On load, CreateOwnPage finds or creates a
' ribbon category and adds a page that LoadMenu fills. The voucher, print, export, message and
' mail commands all go through Reporting with a mode. Reporting reads the focused grid row's id
' and then loads, filters and outputs the expense report, or opens a notify form, all on the UI
' thread through Invoke.
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraReports.UI

Public Class frmExpanses
    Sub New()
        InitializeComponent()
        ' SqlDataSource1 exists only after InitializeComponent, so refresh must come second or its
        ' connection and query would not be there yet.
        refresh()
    End Sub
    ''' <summary>
    ''' Rebuilds the connection string on every call as the provider prefix plus the saved
    ''' connection setting. It then sets the first query's first parameter to _CompanyCode before
    ''' Fill, so each refill uses whatever company code is current at that moment.
    ''' </summary>
    Private Sub refresh()
        Dim constring As String = "XpoProvider=MSSqlServer;"
        Me.SqlDataSource1.Connection.ConnectionString = constring & My.Settings.MitaTixConnectionString
        Me.SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
        Me.SqlDataSource1.Fill()
    End Sub
    ''' <summary>
    ''' The commands of the expense page: a new expense (for purchases or for locals), the
    ''' categories, the focused voucher previewed, printed, exported or sent, and a refresh.
    ''' </summary>
    Private Sub LoadMenu(Page As RibbonPage)
        ' Items are registered with the main ribbon's manager, and ids come from GetNewItemId so
        ' they do not clash with items the ribbon already holds.
        Dim Manager = Startup.RibbonControl1.Manager
        Dim btnNew As New BarSubItem With {.Id = Manager.GetNewItemId, .Caption = "New", .LargeGlyph = New Bitmap("Images/Add_32x32.png")}
        Dim btnPurchase As New BarButtonItem(Manager, "Purchase Expense")
        ' refresh runs after Child returns, so the list is refilled once the new-expense form has
        ' been handled. The "Purchase" argument and the empty string passed by the local button
        ' are the only difference between the two commands.
        AddHandler btnPurchase.ItemClick, Sub()
                                              Child(New frmNew_Expenses("Purchase"), False)
                                              refresh()
                                          End Sub
        Dim btnLocal As New BarButtonItem(Manager, "Local Expense")
        AddHandler btnLocal.ItemClick, Sub()
                                           Child(New frmNew_Expenses(""), False)
                                           refresh()
                                       End Sub
        btnNew.AddItems(New BarItem() {btnPurchase, btnLocal})
        Dim btnCategory As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Category", .LargeGlyph = SharedImageCollection1.ImageSource.Images("ListSetting.png")}
        AddHandler btnCategory.ItemClick, AddressOf BtnCategoryGroupclick
        ' The body previews the voucher; the arrow opens Quick Print and the PDF export.
        Dim btnVoucher As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Voucher", .LargeGlyph = SharedImageCollection1.ImageSource.Images("FileInternetFax.png"),
            .ButtonStyle = BarButtonStyle.DropDown, .ActAsDropDown = False, .RibbonStyle = RibbonItemStyles.Large}
        ' With ActAsDropDown False, clicking the button body raises ItemClick and goes to the
        ' preview, while the arrow shows the popup built below.
        AddHandler btnVoucher.ItemClick, Sub() Reporting(MitaTix.Reporting.PRINTPREVIEW)
        Dim btnQuickPrint As New BarButtonItem(Manager, "Quick Print") With {.Id = Manager.GetNewItemId, .Glyph = New Bitmap("Images/PrintListRange (2).png")}
        AddHandler btnQuickPrint.ItemClick, Sub() Reporting(MitaTix.Reporting.Print)
        Dim btnExport As New BarSubItem(Manager, "Export To") With {.Glyph = New Bitmap("Images/SaveHollow.png")}
        Dim btnPdf As New BarButtonItem(Manager, "PDF") With {.Id = Manager.GetNewItemId, .AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True}
        AddHandler btnPdf.ItemClick, Sub() Reporting(MitaTix.Reporting.PDF)
        btnExport.AddItems(New BarItem() {btnPdf})
        ' The popup holds Quick Print and the Export submenu and is attached as the voucher's
        ' drop-down, so these commands appear only under the arrow.
        Dim popup As New PopupMenu(Manager)
        popup.ItemLinks.AddRange(New BarItem() {btnQuickPrint, btnExport})
        btnVoucher.DropDownControl = popup
        Dim btnRefresh As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Refresh", .LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")}
        ' refresh takes no parameters, but VB's relaxed delegate conversion lets it handle
        ' ItemClick directly.
        AddHandler btnRefresh.ItemClick, AddressOf refresh
        Dim btnSMS As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Send" & vbCrLf & "Message", .LargeGlyph = New Bitmap("Images/custom mail 2.png")}
        AddHandler btnSMS.ItemClick, Sub() Reporting(MitaTix.Reporting.SMS)
        Dim btnMail As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Mail", .LargeGlyph = New Bitmap("Images/CheckNames.png")}
        AddHandler btnMail.ItemClick, Sub() Reporting(MitaTix.Reporting.EMAIL)
        ' The four groups are added to the page in the order New, Action, Refresh, Notify at the
        ' end of this method.
        Dim GroupNew As New RibbonPageGroup("New") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupNew.ItemLinks.AddRange(New BarItem() {btnNew, btnCategory})
        Dim GroupAction As New RibbonPageGroup("Action") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupAction.ItemLinks.Add(btnVoucher)
        Dim GroupRefresh As New RibbonPageGroup("Refresh") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupRefresh.ItemLinks.Add(btnRefresh)
        Dim GroupNotify As New RibbonPageGroup("Notify") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupNotify.ItemLinks.AddRange(New BarItem() {btnSMS, btnMail})
        Page.Groups.AddRange(New RibbonPageGroup() {GroupNew, GroupAction, GroupRefresh, GroupNotify})
    End Sub
    ''' <summary>
    ''' Task.Run only hands the work to a pool thread, which immediately marshals it back with
    ''' Invoke. The grid reads, report loading, dialogs and exports therefore all run on the UI
    ''' thread.
    ''' </summary>
    Function Reporting(ByVal Mode As MitaTix.Reporting)
        Task.Run(Sub()
                     Me.Invoke(Sub()

                                   Dim id As Integer = 0
                                   Try
                                       ' If MainView is not a GridView the cast throws, and the
                                       ' catch retries with a TileView. A missing focused row
                                       ' gives Nothing, which converts to 0 and falls through to
                                       ' the message below.
                                       id = CType(Me.GridControl1.MainView, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue("id")
                                   Catch ex As Exception
                                       id = CType(Me.GridControl1.MainView, DevExpress.XtraGrid.Views.Tile.TileView).GetFocusedRowCellValue("id")
                                   End Try
                                   If id > 0 Then
                                       Dim report As XtraReport
                                       WaitStart()
                                       Try
                                       ' SMS skips loading the report because the SMS notify form
                                       ' receives only the id. Every other mode needs the report,
                                       ' so its Case branches depend on this block having run.
                                       If Mode <> MitaTix.Reporting.SMS Then
                                           ' The relative path resolves against the process's
                                           ' working directory. The filter narrows the report to
                                           ' one expense; for example, id 42 gives the filter
                                           ' "id=42".
                                           report = XtraReport.FromFile("Report\rptExpenses.repx", True)
                                           report.FilterString = "id=" & id.ToString
                                       End If

                                       Select Case Mode
                                           Case MitaTix.Reporting.Print
                                               Dim printTool As ReportPrintTool = New ReportPrintTool(report)
                                               ' WaitStop comes before Print so the wait indicator
                                               ' is closed before the print output starts. The
                                               ' preview and the other branches follow the same
                                               ' order.
                                               WaitStop()
                                               printTool.Print()
                                           Case MitaTix.Reporting.PRINTPREVIEW
                                               Dim printTool As ReportPrintTool = New ReportPrintTool(report)
                                               WaitStop()
                                               printTool.ShowPreviewDialog()
                                           Case MitaTix.Reporting.EMAIL
                                               ' The PDF is written into memory and rewound to
                                               ' position 0, so the notify form reads the stream
                                               ' from its start rather than from the end left by
                                               ' the export.
                                               Dim ms As New MemoryStream
                                               report.ExportToPdf(ms)
                                               ms.Seek(0, SeekOrigin.Begin)
                                               WaitStop()
                                               Child(New frmExprensesNotify(id, NotifyMode.Email, ms), False)
                                           Case MitaTix.Reporting.SMS
                                               WaitStop()
                                               Child(New frmExprensesNotify(id, NotifyMode.SMS, Nothing), False)

                                           Case MitaTix.Reporting.CSV

                                               ' The default file name is the date (yyyy-MM-dd) followed
                                               ' by the mode name.
                                               WaitStop()
                                               ' SaveFile receives the mode name and the default
                                               ' file name, and its returned path is used both for
                                               ' the export and for opening the folder afterwards.
                                               Dim savepath = SaveFile(MitaTix.Reporting.CSV.ToString, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.CSV.ToString)
                                               report.ExportToCsv(savepath)
                                               alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")

                                               If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                                                   ' This starts the saved file's folder with the file
                                                   ' name passed as the argument, and only if the user
                                                   ' agrees.
                                                   Process.Start(Path.GetDirectoryName(savepath), System.IO.Path.GetFileName(savepath))
                                               End If
                                           Case MitaTix.Reporting.IMAGE

                                               WaitStop()
                                               Dim savepath = SaveFile(MitaTix.Reporting.IMAGE.ToString, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.IMAGE.ToString)
                                               report.ExportToImage(savepath)
                                               alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")

                                               If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                                                   Process.Start(Path.GetDirectoryName(savepath), System.IO.Path.GetFileName(savepath))
                                               End If

                                           ' The PDF item under the voucher's Export To submenu
                                           ' ends up in this branch, which writes to a chosen path
                                           ' rather than to memory as the mail branch does.
                                           Case MitaTix.Reporting.PDF

                                               WaitStop()
                                               Dim savepath = SaveFile(MitaTix.Reporting.PDF.ToString, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.PDF.ToString)
                                               report.ExportToPdf(savepath)
                                               alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")

                                               If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                                                   Process.Start(Path.GetDirectoryName(savepath), System.IO.Path.GetFileName(savepath))
                                               End If

                                           ' Same pattern as the other file exports, but the
                                           ' report is written as HTML.
                                           Case MitaTix.Reporting.WEBPAGE

                                               WaitStop()
                                               Dim savepath = SaveFile(MitaTix.Reporting.WEBPAGE.ToString, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.WEBPAGE.ToString)
                                               report.ExportToHtml(savepath)
                                               alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")

                                               If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                                                   Process.Start(Path.GetDirectoryName(savepath), System.IO.Path.GetFileName(savepath))
                                               End If
                                       End Select
                                       Catch
                                           ' Any failure after WaitStart closes the wait indicator
                                           ' before rethrowing, so the indicator never stays up.
                                           ' The exception then leaves the Invoke call and reaches
                                           ' the task.
                                           WaitStop()
                                           Throw
                                       End Try

                                   Else


                                       ' Reached whenever the id is 0 or negative, including when
                                       ' no row is focused.
                                       Msg("Please select one row after do action")

                                   End If

                               End Sub)
                 End Sub)




    End Function
    ''' <summary>
    ''' Each array holds the caption at index 0 and the name at index 1. HideAllHeader runs on the
    ''' calling thread, and every ribbon change afterwards is marshalled back through Invoke.
    ''' </summary>
    Sub CreateOwnPage(CategoryCaptionAndName() As String, CategoryColor As Color, PageCaptionAndName() As String)
        HideAllHeader()
        Task.Run(Sub()

                     ' The category is looked up by the string in element 0, the same string later
                     ' used as its Text. A category created by an earlier call is therefore found
                     ' again by that caption.
                     If Me.Invoke(Function() Startup.RibbonControl1.PageCategories(CategoryCaptionAndName(0))) Is Nothing Then
                         Dim ribbonPageCategory1 As New RibbonPageCategory
                         Dim RibbonPage1 As New RibbonPage
                         ' A new category takes the color, name and caption, and is added to the
                         ' ribbon before its page. LoadMenu then fills the page, and the page is
                         ' selected last.
                         ribbonPageCategory1.Color = CategoryColor
                         ribbonPageCategory1.Name = CategoryCaptionAndName(1)
                         ribbonPageCategory1.Text = CategoryCaptionAndName(0)

                         Me.Invoke(Sub() Startup.RibbonControl1.PageCategories.Add(ribbonPageCategory1))
                         RibbonPage1.Text = PageCaptionAndName(0)
                         RibbonPage1.Name = PageCaptionAndName(1)
                         Me.Invoke(Sub() LoadMenu(RibbonPage1))
                         Me.Invoke(Sub() ribbonPageCategory1.Pages.Add(RibbonPage1))
                         Me.Invoke(Sub() Startup.RibbonControl1.SelectedPage = RibbonPage1)
                     Else
                         ' When the category already exists, a fresh page is still built and
                         ' filled, added to that category, and the category is made visible again
                         ' before the page is selected.
                         Dim RibbonPage1 As New RibbonPage
                         RibbonPage1.Text = PageCaptionAndName(0)
                         RibbonPage1.Name = PageCaptionAndName(1)
                         Me.Invoke(Sub() LoadMenu(RibbonPage1))
                         Me.Invoke(Sub() Startup.RibbonControl1.PageCategories(CategoryCaptionAndName(0)).Pages.Add(RibbonPage1))
                         Me.Invoke(Sub() Startup.RibbonControl1.PageCategories(CategoryCaptionAndName(0)).Visible = True)
                         Me.Invoke(Sub() Startup.RibbonControl1.SelectedPage = RibbonPage1)
                     End If

                 End Sub)

    End Sub
    Private Sub frmExpanses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Puts this form's page, "Expenses", under a category captioned "Payroll" with the color
        ' RGB(208, 120, 141). StopAnimation is called right after, while the page is still being
        ' built on the pool thread.
        Me.CreateOwnPage({"Payroll", "rcExprenses"}, Color.FromArgb(208, 120, 141), {"Expenses", "page_expenses"})
        StopAnimation()
    End Sub
    ''' <summary>
    ''' Opens the category form through Child. This handler is attached in LoadMenu instead of with
    ''' Handles.
    ''' </summary>
    Private Sub BtnCategoryGroupclick(sender As Object, e As ItemClickEventArgs)
        Child(New frmGroup_Category, False)
    End Sub

    Private Sub LabelControl1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GridControl1_Click_1(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub
End Class
