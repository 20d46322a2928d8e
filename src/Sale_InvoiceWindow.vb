' Shows a company's sale invoices in GridView1 and builds a ribbon tab that drives everything done
' with them. The list comes from SqlDataSource2, filtered by _CompanyCode. On each focus change,
' SqlDataSource1 is refilled for the focused invoice's id. The Load handler runs in a fixed order:
' it sets up both grids, builds the ribbon category, builds the nav bar groups from GridView1's
' columns, fills the list and then stops the startup animation. The ribbon buttons call
' EditRecord, NewRecord, Reporting or the grid's own print, export, sort and filter methods.
' Before a New_Sale_Invoice form opens, the focused row's id is written to the shared
' EditRecordID.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraNavBar
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid

Public Class Sale_InvoiceWindow

    ''' <summary>
    ''' Does nothing unless CheckRow accepts GridView1's focused row. Otherwise it writes that row's
    ''' id into the shared EditRecordID and opens New_Sale_Invoice in the given mode. The ribbon
    ''' passes EditRow or DeleteRow here. After Child returns, refresh refills the list so the edit
    ''' or deletion shows up.
    ''' </summary>
    Public Function EditRecord(action As Mode)
        If CheckRow(GridView1) Then
            EditRecordID = GetRowValue(GridView1, Me.colid)
            Child((New New_Sale_Invoice(action)), False)
            refresh()
        End If
    End Function


    ''' <summary>
    ''' Opens the invoice form in NewRow mode and leaves EditRecordID as it is, then refills the
    ''' list. It is also the New button's click handler; VB's relaxed delegate conversion lets it
    ''' drop the click arguments.
    ''' </summary>
    Public Function NewRecord()
        Dim row = GridView1.FocusedRowHandle
        Child(New New_Sale_Invoice(Mode.NewRow), False)
        refresh()
    End Function

    ''' <summary>
    ''' Both array arguments are read by position: index 0 is the caption and index 1 is the control
    ''' name. For example, Load passes {"Invoice", "ctrinvsale"}, which gives a category captioned
    ''' Invoice and named ctrinvsale. The contextual category and its single page are built first,
    ''' then their groups, and the whole category is attached to the shared ribbon last.
    ''' </summary>
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName As String(), ByVal CategoryColor As Color, ByVal PageCaptionAndName As String())
        HideAllHeader()
        Dim categoryCaption As String = CategoryCaptionAndName(0)
        Dim addWindowCaption As String = PageCaptionAndName(0)
        Dim addWindowName As String = PageCaptionAndName(1)
        Dim addWindowCategoryName As String = CategoryCaptionAndName(1)

        Dim category As New RibbonPageCategory(categoryCaption, CategoryColor, True)
        category.AutoStretchPageHeaders = True
        category.Name = addWindowCategoryName

        Dim page = New RibbonPage(addWindowCaption)
        page.Name = addWindowName

        ' If a category with the same name is already on the ribbon, it is removed before the new
        ' one is added. Opening the window again therefore replaces the tab instead of adding a
        ' second copy. Exit For stops the walk over the collection right after the removal.
        For Each existCategory As Ribbon.RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory.Collection
            If existCategory.Name = category.Name Then
                Startup.RibbonControl1.PageCategories.Remove(existCategory)
                Startup.RibbonControl1.Pages.Remove(page)
                Exit For
            End If
        Next
        Startup.RibbonControl1.SelectedPage = page
        ' This page becomes category.Pages(0), the page the groups are added to at the end of this
        ' method.
        category.Pages.Add(page)

        Dim btnNew As New DevExpress.XtraBars.BarButtonItem
        ' Every bar item built in this method takes its Id from the ribbon's bar manager, so ids
        ' don't clash with items that are already registered.
        btnNew.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnNew.Caption = "New"
        btnNew.LargeGlyph = New Bitmap("Images/Add_32x32.png")
        AddHandler btnNew.ItemClick, AddressOf NewRecord
        Dim NewGroup1 As New RibbonPageGroup("New")
        NewGroup1.ShowCaptionButton = False
        NewGroup1.AllowTextClipping = False
        NewGroup1.ItemLinks.AddRange(New BarItem() {btnNew})

        Dim btnRemove As New DevExpress.XtraBars.BarButtonItem
        btnRemove.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnRemove.Caption = "Remove"
        btnRemove.LargeGlyph = New Bitmap("Images/Delete_32x32.png")
        ' Delete opens the same invoice form as Edit, in DeleteRow mode. The row check and id
        ' capture are repeated inside EditRecord.
        AddHandler btnRemove.ItemClick, Sub()
                                            If CheckRow(GridView1) Then
                                                EditRecordID = GetRowValue(GridView1, Me.colid)
                                                EditRecord(Mode.DeleteRow)
                                            End If
                                        End Sub
        Dim NewGroup2 As New RibbonPageGroup("Delete")
        NewGroup2.ShowCaptionButton = False
        NewGroup2.AllowTextClipping = False
        NewGroup2.ItemLinks.AddRange(New BarItem() {btnRemove})

        Dim btnEdit As New DevExpress.XtraBars.BarButtonItem
        btnEdit.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnEdit.Caption = "Edit"
        btnEdit.LargeGlyph = New Bitmap("Images/Edit_32x32.png")
        AddHandler btnEdit.ItemClick, Sub()
                                          If CheckRow(GridView1) Then
                                              EditRecordID = GetRowValue(GridView1, Me.colid)
                                              EditRecord(Mode.EditRow)
                                          End If
                                      End Sub

        ' This Invoice button is a split button. With ActAsDropDown off, clicking the button part
        ' previews the focused invoice's report, and the arrow opens popup1, which is attached
        ' further down.
        Dim btnFax As BarButtonItem = New BarButtonItem
        btnFax.Caption = "Invoice"
        btnFax.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnFax.LargeGlyph = Me.ImageCollection2.Images("FileInternetFax.png")
        btnFax.ButtonStyle = BarButtonStyle.DropDown
        btnFax.ActAsDropDown = False
        btnFax.RibbonStyle = Ribbon.RibbonItemStyles.Large
        AddHandler btnFax.ItemClick, Sub()
                                         Reporting(MitaTix.Reporting.PRINTSHOW)
                                     End Sub
        Dim popup1 As PopupMenu = New PopupMenu(Startup.RibbonControl1.Manager)

        ' Quick Print in this menu prints the list grid itself, not the invoice report. The PDF
        ' item next to it exports only the focused invoice, through Reporting.
        Dim bntInvoice1 As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Quick Print")
        bntInvoice1.Id = Startup.RibbonControl1.Manager.GetNewItemId
        bntInvoice1.Glyph = New Bitmap("Images/PrintListRange (2).png")
        AddHandler bntInvoice1.ItemClick, Sub()
                                              GridView1.Print()
                                          End Sub

        Dim bntInvoice4 As BarSubItem = New BarSubItem(Startup.RibbonControl1.Manager, "Export To")
        bntInvoice4.Glyph = New Bitmap("Images/SaveHollow.png")

        Dim bntPDF As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "PDF")
        bntPDF.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        bntPDF.Id = Startup.RibbonControl1.Manager.GetNewItemId
        AddHandler bntPDF.ItemClick, Sub() Reporting(MitaTix.Reporting.PDF)

        bntInvoice4.AddItems(New BarItem() {bntPDF})
        popup1.ItemLinks.AddRange(New BarItem() {bntInvoice1, bntInvoice4})


        ' Report previews the whole list grid. Its arrow opens popup2, with a quick print and a
        ' PDF export of the same grid.
        Dim btnReporting As New DevExpress.XtraBars.BarButtonItem
        btnReporting.Caption = "Report"
        btnReporting.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnReporting.LargeGlyph = New Bitmap("Images/CreateReportInDesignView.png")
        btnReporting.ButtonStyle = BarButtonStyle.DropDown
        btnReporting.ActAsDropDown = False
        AddHandler btnReporting.ItemClick, Sub()
                                               GridView1.ShowPrintPreview()
                                           End Sub

        Dim popup2 As PopupMenu = New PopupMenu(Startup.RibbonControl1.Manager)

        Dim btnReport1 As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Quick Print")
        btnReport1.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnReport1.Glyph = New Bitmap("Images/PrintListRange (2).png")
        AddHandler btnReport1.ItemClick, Sub() GridView1.Print()


        Dim btnReport3 As BarSubItem = New BarSubItem(Startup.RibbonControl1.Manager, "Export To")
        btnReport3.Glyph = New Bitmap("Images/SaveHollow.png")

        Dim btnPdf As New DevExpress.XtraBars.BarButtonItem
        btnPdf.Caption = "PDF"
        btnPdf.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnPdf.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        ' Exports the list grid, as Quick Print beside it prints it.
        AddHandler btnPdf.ItemClick, Sub()
                                         Dim Path = SaveFile(".PDF", "Sale Invoices")
                                         ' If SaveFile returns an empty string, the export is
                                         ' skipped.
                                         If Path <> "" Then GridView1.ExportToPdf(Path)
                                     End Sub

        btnReport3.AddItems(New BarButtonItem() {btnPdf})
        popup2.ItemLinks.AddRange(New BarItem() {btnReport1, btnReport3})

        ' Each dropdown is attached only after its popup menu has been filled.
        btnReporting.DropDownControl = popup2
        btnFax.DropDownControl = popup1
        Dim ActionGroup As New RibbonPageGroup("Action")
        ActionGroup.ShowCaptionButton = False
        ActionGroup.AllowTextClipping = False
        ActionGroup.ItemLinks.AddRange(New BarItem() {btnEdit, btnFax, btnReporting})

        Dim btnRefresh As New DevExpress.XtraBars.BarButtonItem
        btnRefresh.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnRefresh.Caption = "Refresh"
        btnRefresh.LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")
        AddHandler btnRefresh.ItemClick, AddressOf refresh

        Dim RefreshGroup As New RibbonPageGroup("Refresh")
        RefreshGroup.ShowCaptionButton = False
        RefreshGroup.AllowTextClipping = False
        RefreshGroup.ItemLinks.AddRange(New BarItem() {btnRefresh})


        ' The Filter item is a submenu holding the Date and Advanced entries. The three Clear
        ' buttons next to it reset sorting, grouping and column filters on GridView1.
        Dim btnFilter As BarSubItem = New BarSubItem()
        btnFilter.Caption = "Filter"
        btnFilter.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnFilter.LargeGlyph = New Bitmap("Images/Filter_32x32.png")

        Dim btnFilter1 As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Date")
        btnFilter1.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        btnFilter1.Id = Startup.RibbonControl1.Manager.GetNewItemId

        Dim btnFilter2 As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Advanced")
        btnFilter2.Glyph = Me.ImageCollection1.Images("FilterNew.png")
        btnFilter2.Id = Startup.RibbonControl1.Manager.GetNewItemId

        Dim btnClearSort As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Clear Sort")
        btnClearSort.Glyph = Me.ImageCollection1.Images("SortRemoveAllSorts.png")
        btnClearSort.Id = Startup.RibbonControl1.Manager.GetNewItemId
        AddHandler btnClearSort.ItemClick, Sub() GridView1.ClearSorting()

        Dim btnClearGroup As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Clear Group")
        btnClearGroup.Glyph = Me.ImageCollection1.Images("GroupItems.png")
        btnClearGroup.Id = Startup.RibbonControl1.Manager.GetNewItemId
        AddHandler btnClearGroup.ItemClick, Sub() GridView1.ClearGrouping()

        Dim btnClearFilter As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Clear Filter")
        btnClearFilter.Glyph = Me.ImageCollection1.Images("FilterClear.png")
        btnClearFilter.Id = Startup.RibbonControl1.Manager.GetNewItemId
        AddHandler btnClearFilter.ItemClick, Sub() GridView1.ClearColumnsFilter()

        btnFilter.AddItems(New BarButtonItem() {btnFilter1, btnFilter2})


        Dim FilterGroup As New RibbonPageGroup("Additional")
        FilterGroup.ShowCaptionButton = False
        FilterGroup.AllowTextClipping = False
        FilterGroup.ItemLinks.AddRange(New BarItem() {btnFilter, btnClearGroup, btnClearSort, btnClearFilter})


        ' Each view toggle is a BarEditItem with its own RepositoryItemCheckEdit, and the caption
        ' is drawn beside the box. EditValue sets the starting state: Fixed Group Top and Smooth
        ' Scrolling start checked, Show Footer starts unchecked.
        Dim InboxFixedTabs As DevExpress.XtraBars.BarEditItem = New DevExpress.XtraBars.BarEditItem()
        InboxFixedTabs.EditValue = True
        InboxFixedTabs.EditWidth = 110
        InboxFixedTabs.Id = Startup.RibbonControl1.Manager.GetNewItemId
        InboxFixedTabs.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default, .Caption = "Fixed Group Top", .AllowFocused = False}
        InboxFixedTabs.Edit.Appearance.BackColor = Color.Transparent


        Dim btnFooter As DevExpress.XtraBars.BarEditItem = New DevExpress.XtraBars.BarEditItem()
        btnFooter.EditValue = False
        btnFooter.EditWidth = 110
        btnFooter.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnFooter.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default, .Caption = "Show Footer", .AllowFocused = False}
        btnFooter.Edit.Appearance.BackColor = Color.Transparent

        Dim btnSmoothScrolling As DevExpress.XtraBars.BarEditItem = New DevExpress.XtraBars.BarEditItem()
        btnSmoothScrolling.EditValue = True
        btnSmoothScrolling.EditWidth = 110
        btnSmoothScrolling.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnSmoothScrolling.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default, .Caption = "Smooth Scrolling", .AllowFocused = False}
        btnSmoothScrolling.Edit.Appearance.BackColor = Color.Transparent

        Dim FilterGroup2 As New RibbonPageGroup("View")
        FilterGroup2.ShowCaptionButton = False
        FilterGroup2.AllowTextClipping = False
        FilterGroup2.ItemLinks.AddRange(New BarItem() {btnFooter, InboxFixedTabs, btnSmoothScrolling})

        Dim btnCustomSMS As New DevExpress.XtraBars.BarButtonItem
        btnCustomSMS.Id = Startup.RibbonControl1.Manager.GetNewItemId
        ' The vbCrLf puts the caption on two lines under the large glyph.
        btnCustomSMS.Caption = "Send" & vbCrLf & "Message"
        btnCustomSMS.LargeGlyph = New Bitmap("Images/custom mail 2.png")
        ' Opens the notify form in SMS mode for the focused invoice, without preparing the report.
        AddHandler btnCustomSMS.ItemClick, Sub()
                                               Reporting(MitaTix.Reporting.SMS)
                                           End Sub

        Dim btnEmail As DevExpress.XtraBars.BarSubItem = New DevExpress.XtraBars.BarSubItem()
        btnEmail.Id = Startup.RibbonControl1.Manager.GetNewItemId
        btnEmail.Caption = "Mail"
        btnEmail.LargeGlyph = New Bitmap("Images/CheckNames.png")

        ' AllowHtmlText makes the size, br and color tags render, giving a large title over a gray
        ' description line. The WordWrap settings below let that description wrap inside the menu.
        Dim btnOnlyReceipt As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Only Receipt</size><br><color=gray>Send only report/receipt to business")
        btnOnlyReceipt.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        btnOnlyReceipt.Glyph = New Bitmap("Images/MailMergeStartEnvelopes.png")
        AddHandler btnOnlyReceipt.ItemClick, Sub()
                                                 Reporting(MitaTix.Reporting.MAIL_RECEIPT)
                                             End Sub

        Dim btnReceiptWithMessage As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Receipt With Message</size><br><color=gray>Send receipt and mail merge message")
        btnReceiptWithMessage.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        btnReceiptWithMessage.Glyph = New Bitmap("Images/MailMergeStartLabels.png")
        AddHandler btnReceiptWithMessage.ItemClick, Sub()
                                                        Reporting(MitaTix.Reporting.MAIL_RECEIPT_ALSO_MESSAGE)
                                                    End Sub
        btnEmail.AddItems(New BarButtonItem() {btnOnlyReceipt, btnReceiptWithMessage})

        btnOnlyReceipt.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        btnReceiptWithMessage.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Dim btnNotify As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Notify")
        ' The caption button shows a popup with the mail and SMS setting items at the mouse
        ' position.
        btnNotify.ShowCaptionButton = True
        btnNotify.AllowTextClipping = False
        ' This popup holds the Mail Setting and SMS Setting items and is shown only from the
        ' Notify group's caption button.
        Dim popupControlContainer1 As New DevExpress.XtraBars.PopupMenu(Startup.RibbonControl1.Manager)
        Dim bntMail As New DevExpress.XtraBars.BarButtonItem
        bntMail.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        bntMail.Caption = "Mail Setting"

        Dim bntSMS As New DevExpress.XtraBars.BarButtonItem
        bntSMS.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        bntSMS.Caption = "SMS Setting"

        AddHandler bntSMS.ItemClick, Sub()
                                         RibbonClass.SMSMMANAGER()
                                     End Sub

        AddHandler bntMail.ItemClick, Sub()
                                          Child(Email_Manager, False)
                                      End Sub
        popupControlContainer1.AddItem(bntMail)
        popupControlContainer1.AddItem(bntSMS)
        AddHandler btnNotify.CaptionButtonClick, Sub()
                                                     popupControlContainer1.ShowPopup(Control.MousePosition)

                                                 End Sub

        btnNotify.ItemLinks.AddRange(New BarItem() {btnCustomSMS, btnEmail})

        ' This fixes the group order on the page from left to right: New, Delete, Action, Refresh,
        ' View, Additional, Notify.
        category.Pages(0).Groups.AddRange(New RibbonPageGroup() {NewGroup1, NewGroup2, ActionGroup, RefreshGroup, FilterGroup2, FilterGroup, btnNotify})
        Startup.RibbonControl1.PageCategories.Add(category)
    End Sub

    ''' <summary>
    ''' Refills the invoice list. The connection string is rebuilt from settings with the
    ''' XpoProvider prefix each time, and the first query's first parameter is set to the current
    ''' _CompanyCode. The Refresh button, Load and both record methods call it.
    ''' </summary>
    Public Sub refresh()
        SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource2.Queries(0).Parameters(0).Value = _CompanyCode
        SqlDataSource2.Fill()
    End Sub

    ''' <summary>
    ''' The Task.Run body at once marshals all of its work back to the UI thread through Me.Invoke.
    ''' The controls are therefore touched only on the thread that owns them, and Load itself
    ''' returns without waiting for that work.
    ''' </summary>
    Private Sub Sale_InvoiceWindow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim t As Task = Task.Run(Sub()
                                     Me.Invoke(Sub()
                                                   GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
                                                   GridMajorProperty(GridView2, False, GridDesign.SimpleWithHeader, True)
                                                   GridView2.OptionsView.ShowColumnHeaders = False
                                                   GridView2.OptionsFind.AlwaysVisible = False
                                                   GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
                                                   ' The category gets a fixed green tint,
                                                   ' Color.FromArgb(146, 200, 152), and the names
                                                   ' ctrinvsale and pagesforsale.
                                                   CreateOwnPage({"Invoice", "ctrinvsale"}, Color.FromArgb(146, 200, 152), {"Sale Item", "pagesforsale"})
                                                   ' The nav bar is built here because its items come
                                                   ' from GridView1's columns. It runs after the grid
                                                   ' property setup and before the first fill.
                                                   ApplyingNavBars()

                                                   refresh()
                                                   ' The startup animation stops only after the first
                                                   ' fill has returned.
                                                   StopAnimation()

                                               End Sub)

                                 End Sub)

    End Sub




    ''' <summary>
    ''' Takes the invoice id from the focused row's "id" cell. If no row is focused, the Nothing
    ''' value converts to 0 and the method only shows a message. Every mode except SMS loads the
    ''' report layout from Report\Sale Invoice.repx and limits it to that one invoice. The Mode
    ''' value then picks the action: print, preview, mail, SMS, or export to a file.
    ''' </summary>
    Public Function Reporting(Mode As Reporting)
        Dim id As Integer = 0
        id = CType(GridControl1.MainView, GridView).GetFocusedRowCellValue("id")

        If id > 0 Then
            WaitStart()
            Dim xrp As XtraReport
            If Mode <> MitaTix.Reporting.SMS Then 'it is avoid to autometic preparing report 
                xrp = XtraReport.FromFile("Report\Sale Invoice.repx", True)
                ' The filter string limits the report to one invoice. For example, id 42 gives
                ' "id=42".
                xrp.FilterString = "id=" & id.ToString
            End If

            Select Case Mode
                Case MitaTix.Reporting.PRINT
                    Dim printTool = New ReportPrintTool(xrp)
                    ' WaitStop is called before printing, previewing or opening a form in each
                    ' case, so the wait indicator is gone before any dialog appears.
                    WaitStop()
                    printTool.Print()
                Case MitaTix.Reporting.PRINTSHOW
                    Dim printTool = New ReportPrintTool(xrp)
                    WaitStop()
                    printTool.ShowPreviewDialog()
                Case MitaTix.Reporting.MAIL_RECEIPT
                    ' The report is rendered to PDF in memory. The stream is rewound to position 0
                    ' so that whoever reads it gets the whole document, and it is handed to the
                    ' notify form in Email mode.
                    Dim ms As New MemoryStream()
                    xrp.ExportToPdf(ms)
                    ms.Seek(0, SeekOrigin.Begin)
                    WaitStop()
                    Child(New frmsaleinvoicenotify(id, MitaTix.NotifyMode.Email, ms), False)
                Case MitaTix.Reporting.SMS
                    WaitStop()
                    ' SMS mode passes Nothing for the stream, because no report was prepared for
                    ' this mode.
                    Child(New frmsaleinvoicenotify(id, MitaTix.NotifyMode.SMS, Nothing), False)
                Case MitaTix.Reporting.MAIL_RECEIPT_ALSO_MESSAGE
                    ' The invoice mailed as PDF, then the text message, through the two cases above.
                    Me.Reporting(MitaTix.Reporting.MAIL_RECEIPT)
                    Me.Reporting(MitaTix.Reporting.SMS)
                Case MitaTix.Reporting.CSV
                    WaitStop()
                    ' The file name is the date (yyyy-MM-dd) followed by the format name. SaveFile gets
                    ' the format name as its first argument.
                    Dim Path = SaveFile(MitaTix.Reporting.CSV.ToString, Now.ToString("yyyy-MM-dd") + MitaTix.Reporting.CSV.ToString)
                    ' The CSV, IMAGE, PDF and WEBPAGE cases all follow the same steps: ask for a
                    ' path named from the date stamp and the format name, export, show a
                    ' confirmation, then offer to open the folder.
                    xrp.ExportToCsv(Path)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") = True Then
                        ' Process.Start is given the folder as the program to start and the file
                        ' name as its argument.
                        System.Diagnostics.Process.Start(System.IO.Path.GetDirectoryName(Path), System.IO.Path.GetFileName(Path))
                    End If
                Case MitaTix.Reporting.IMAGE
                    WaitStop()
                    Dim Path = SaveFile(MitaTix.Reporting.IMAGE.ToString, Now.ToString("yyyy-MM-dd") + MitaTix.Reporting.IMAGE.ToString)
                    xrp.ExportToImage(Path)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") = True Then
                        System.Diagnostics.Process.Start(System.IO.Path.GetDirectoryName(Path), System.IO.Path.GetFileName(Path))
                    End If
                Case MitaTix.Reporting.PDF
                    WaitStop()

                    ' The suggested name is the date stamp directly followed by PDF, with no
                    ' separator.
                    Dim Path = SaveFile(MitaTix.Reporting.PDF.ToString, Now.ToString("yyyy-MM-dd") + MitaTix.Reporting.PDF.ToString)
                    xrp.ExportToPdf(Path)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") = True Then
                        System.Diagnostics.Process.Start(System.IO.Path.GetDirectoryName(Path), System.IO.Path.GetFileName(Path))
                    End If
                Case MitaTix.Reporting.WEBPAGE
                    WaitStop()
                    Dim Path = SaveFile(MitaTix.Reporting.WEBPAGE.ToString, Now.ToString("yyyy-MM-dd") + MitaTix.Reporting.WEBPAGE.ToString)
                    xrp.ExportToHtml(Path)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") = True Then
                        System.Diagnostics.Process.Start(System.IO.Path.GetDirectoryName(Path), System.IO.Path.GetFileName(Path))
                    End If


            End Select
        Else
            Msg("Please select one row after do action")

        End If
    End Function

    ''' <summary>
    ''' Each time the focus moves, SqlDataSource1 is refilled with the new row's id as its first
    ''' parameter. Any error from the connection or the fill is shown as a message instead of being
    ''' thrown out of the event.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Try
            SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
            SqlDataSource1.Queries(0).Parameters(0).Value = GetRowValue(GridView1, colid)
            SqlDataSource1.Fill()

        Catch ex As Exception
            Msg(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds three nav groups, Group, Sort (A-Z) and Sort (Z-A), and one nav item per GridView1
    ''' column. Each item's caption is the column's FieldName. NavBarControl1_LinkClicked uses these
    ''' group captions and item captions to decide what to do.
    ''' </summary>
    Private Sub ApplyingNavBars()
        Dim Group1 = NavBarControl1.Groups.Add
        Group1.Caption = "Group"
        Group1.LargeImage = ImageCollection1.Images("GroupLevel.png")

        Dim Group2 = NavBarControl1.Groups.Add
        Group2.Caption = "Sort (A-Z)"
        Group2.LargeImage = ImageCollection1.Images("SortUp.png")

        Dim Group3 = NavBarControl1.Groups.Add
        Group3.Caption = "Sort (Z-A)"
        Group3.LargeImage = ImageCollection1.Images("SortDown.png")

        For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            Dim nb = NavBarControl1.Items.Add
            nb.Caption = col.FieldName
            ' Columns are matched against the full .NET type name, so only DateTime columns get
            ' the clock icon.
            If col.ColumnType.ToString = "System.DateTime" Then
                nb.SmallImage = ImageCollection1.Images("Time_16x16.png")
            End If
            Select Case col.FieldName.ToLower
                ' The id and Company Code columns get a nav item but are not linked into any group.
                Case "id", "company code"

                Case Else
                    ' The same item is linked into all three groups, so one field can be grouped
                    ' on or sorted either way from the group that is open.
                    Group2.ItemLinks.Add(nb)
                    Group3.ItemLinks.Add(nb)
                    Group1.ItemLinks.Add(nb)
            End Select
        Next
        NavBarControl1.Groups.Add(Group1)
        NavBarControl1.Groups.Add(Group2)
        NavBarControl1.Groups.Add(Group3)

    End Sub

    ''' <summary>
    ''' The open nav group's caption picks the action. The clicked link's caption is a FieldName, so
    ''' it indexes GridView1.Columns directly. Group sets GroupIndex 0, which makes that column the
    ''' outermost grouping level. The Sort groups set ascending or descending order on the column.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        If NavBarControl1.ActiveGroup.Caption = "Group" Then
            GridView1.Columns(e.Link.Caption).GroupIndex = 0
        ElseIf NavBarControl1.ActiveGroup.Caption = "Sort (A-Z)" Then
            GridView1.Columns.Item(e.Link.Caption).SortOrder = ColumnSortOrder.Ascending
        ElseIf NavBarControl1.ActiveGroup.Caption = "Sort (Z-A)" Then
            GridView1.Columns.Item(e.Link.Caption).SortOrder = ColumnSortOrder.Descending
        End If


    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub
End Class
