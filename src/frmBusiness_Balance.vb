' Builds a business-balance screen: a ribbon page of actions, a grid of balances per business, and
' a ledger detail query with a Credit/Debit chart for the focused business. CreateOwnPage runs
' first on load and wires every ribbon button, while SqlDataSource1 holds the balances filtered by
' _CompanyCode. SqlDataSource2 holds the ledger of the business focused in AdvBandedGridView2.
' New, Remove and Adjust each refill SqlDataSource1 after their action, and a change of focused
' row reloads SqlDataSource2 and redraws the chart. Reporting loads a ledger report for the
' focused business and routes it to print, a file export, a mail form or an SMS form.
Imports MitaTix.GlobalModule
Imports Shiva2.ArchiveExpress
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Public Class frmBusiness_Balance

    ''' <summary>
    ''' Both string arrays hold the caption at index 0 and the control name at index 1. The category
    ''' and page are built here, filled with groups, and only added to the shared Startup ribbon at
    ''' the very end.
    ''' </summary>
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName As String(), ByVal CategoryColor As Color, ByVal PageCaptionAndName As String())
        HideAllHeader()
        Dim RibbonCategory1 As New RibbonPageCategory(CategoryCaptionAndName(0), CategoryColor, True)
        RibbonCategory1.AutoStretchPageHeaders = True
        RibbonCategory1.Name = CategoryCaptionAndName(1)
        Dim RibbonA1 As New RibbonPage(PageCaptionAndName(0))
        RibbonA1.Name = PageCaptionAndName(1)
        ' Any category already in the ribbon with the same name is removed first, so reopening the
        ' form replaces its ribbon category instead of adding a second copy.
        For Each pc As DevExpress.XtraBars.Ribbon.RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory.Collection
            If pc.Name = RibbonCategory1.Name Then
                Startup.RibbonControl1.PageCategories.Remove(pc)
                Startup.RibbonControl1.Pages.Remove(RibbonA1)
                ' The loop stops after the first match because the collection it walks is being
                ' changed by the removal.
                Exit For
            End If
        Next
        Startup.RibbonControl1.SelectedPage = RibbonA1
        RibbonCategory1.Pages.Add(RibbonA1)
        Dim bar1 As New BarButtonItem()
        ' Every item takes its Id from the ribbon manager's GetNewItemId, so items added across
        ' forms get distinct ids within the shared manager.
        bar1.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar1.Caption = "New"
        bar1.LargeGlyph = New Bitmap("Images/MarkAllPagesAsRead.png")
        AddHandler bar1.ItemClick, Sub()
                                       Child(New New_Ledger("", 0), False)
                                       ' After the ledger form is opened, the balance query gets
                                       ' its connection string and company code again and is
                                       ' refilled, so the grid reflects the current database rows.
                                       SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.MySettings.Default.MitaTixConnectionString
                                       SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
                                       SqlDataSource1.Fill()
                                   End Sub
        Dim GroupRibbonA1 As New RibbonPageGroup("New")
        GroupRibbonA1.ShowCaptionButton = False
        GroupRibbonA1.AllowTextClipping = False
        GroupRibbonA1.ItemLinks.AddRange({bar1})
        Dim bar2 As New BarButtonItem()
        bar2.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar2.Caption = "Remove"
        bar2.LargeGlyph = New Bitmap("Images/Delete_32x32.png")
        AddHandler bar2.ItemClick, Sub()
                                       ' The delete runs first and the refill follows, so the
                                       ' removed balance is reloaded as absent from the database
                                       ' rather than only hidden in the grid.
                                       deleterec()
                                       SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.MySettings.Default.MitaTixConnectionString
                                       SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
                                       SqlDataSource1.Fill()
                                   End Sub
        Dim GroupRibbonA4 As New RibbonPageGroup("Delete")
        GroupRibbonA4.ShowCaptionButton = False
        GroupRibbonA4.AllowTextClipping = False
        GroupRibbonA4.ItemLinks.AddRange({bar2})
        Dim bar4 As New BarButtonItem
        bar4.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar4.Caption = "Adjust"
        bar4.LargeGlyph = New Bitmap("Images/Convert_32x32.png")
        AddHandler bar4.ItemClick, Sub()
                                       ' Opens the ledger form in adjust mode for the focused
                                       ' business, then reloads the balances the same way as New
                                       ' and Remove.
                                       adjust()
                                       SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.MySettings.Default.MitaTixConnectionString
                                       SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
                                       SqlDataSource1.Fill()
                                   End Sub
        ' A split button: clicking its main part runs a print preview of the ledger report, while
        ' its arrow opens the popup with Quick Print and Export To.
        Dim barcheck As New BarButtonItem With {.ActAsDropDown = False, .ButtonStyle = BarButtonStyle.DropDown, .RibbonStyle = RibbonItemStyles.Large}
        barcheck.Caption = "Invoice"
        barcheck.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        barcheck.LargeGlyph = SharedImageCollection1.ImageSource.Images.Item("FileInternetFax.png")
        AddHandler barcheck.ItemClick, Sub() Me.Reporting(MitaTix.Reporting.PRINTSHOW)
        Dim PopupMenubarchangedirection As New PopupMenu(Startup.RibbonControl1.Manager)
        Dim barQuickPrint As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Quick Print")
        barQuickPrint.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        barQuickPrint.Glyph = New Bitmap("Images/PrintListRange (2).png")
        ' Quick Print sends GridView1 straight to the printer and does not use the ledger report
        ' that the other Invoice actions build.
        AddHandler barQuickPrint.ItemClick, Sub() GridView1.Print()
        Dim barexportto As New DevExpress.XtraBars.BarSubItem(Startup.RibbonControl1.Manager, "Export To")
        barexportto.Glyph = New Bitmap("Images/SaveHollow.png")
        Dim SubPDF As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "PDF")
        SubPDF.AllowStubGlyph = False
        SubPDF.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        AddHandler SubPDF.ItemClick, Sub() Me.Reporting(MitaTix.Reporting.PDF)
        barexportto.AddItems(New DevExpress.XtraBars.BarButtonItem() {SubPDF})
        PopupMenubarchangedirection.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {barQuickPrint, barexportto})
        barcheck.DropDownControl = PopupMenubarchangedirection
        Dim GroupaactionAA1 As New RibbonPageGroup("Action")
        GroupaactionAA1.ShowCaptionButton = False
        GroupaactionAA1.AllowTextClipping = False
        GroupaactionAA1.ItemLinks.AddRange({bar4, barcheck})
        Dim bar5 As New BarButtonItem
        bar5.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar5.Caption = "Refresh"
        bar5.LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")
        ' Refresh only refills the query. It relies on the connection string and company parameter
        ' already set on load or by an earlier action.
        AddHandler bar5.ItemClick, Sub() SqlDataSource1.Fill()
        Dim GroupaactionA5 As New RibbonPageGroup("Refresh")
        GroupaactionA5.ShowCaptionButton = False
        GroupaactionA5.AllowTextClipping = False
        GroupaactionA5.ItemLinks.AddRange({bar5})
        Dim subFilter As New BarSubItem With {.Caption = "Filter", .Id = Startup.RibbonControl1.Manager.GetNewItemId(), .LargeGlyph = New Bitmap("Images/Filter_32x32.png")}
        Dim SubDate As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Date")
        SubDate.AllowStubGlyph = False
        SubDate.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        Dim SubFormBasic As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Advanced")
        SubFormBasic.Glyph = ImageCollection1.Images.Item("FilterNew.png")
        SubFormBasic.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        Dim ClearSort As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Clear Sort")
        ClearSort.Glyph = ImageCollection1.Images.Item("SortRemoveAllSorts.png")
        ClearSort.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        AddHandler ClearSort.ItemClick, Sub() GridView1.ClearSorting()
        Dim ClearGroup As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Clear Group")
        ClearGroup.Glyph = ImageCollection1.Images.Item("GroupItems.png")
        ClearGroup.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        AddHandler ClearGroup.ItemClick, Sub() GridView1.ClearGrouping()
        Dim ClearFilter As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "Clear Filter")
        ClearFilter.Glyph = ImageCollection1.Images.Item("FilterClear.png")
        ClearFilter.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        AddHandler ClearFilter.ItemClick, Sub() GridView1.ClearColumnsFilter()
        subFilter.AddItems(New DevExpress.XtraBars.BarButtonItem() {SubDate, SubFormBasic})
        Dim GroupAdditional As New RibbonPageGroup("Additional")
        GroupAdditional.ShowCaptionButton = False
        GroupAdditional.AllowTextClipping = False
        GroupAdditional.ItemLinks.AddRange({subFilter, ClearGroup, ClearSort, ClearFilter})
        ' Three check items for the View group, with initial states of on, off and on. The group
        ' lists them as Show Footer, Fixed Group Top, Smooth Scrolling.
        Dim bar7 As New BarEditItem With {.EditValue = True, .EditWidth = 110}
        bar7.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar7.Edit = New RepositoryItemCheckEdit With {.GlyphAlignment = HorzAlignment.Default, .Caption = "Fixed Group Top", .AllowFocused = False}
        bar7.Edit.Appearance.BackColor = Color.Transparent
        Dim bar8 As New BarEditItem With {.EditValue = False, .EditWidth = 110}
        bar8.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar8.Edit = New RepositoryItemCheckEdit With {.GlyphAlignment = HorzAlignment.Default, .Caption = "Show Footer", .AllowFocused = False}
        bar8.Edit.Appearance.BackColor = Color.Transparent
        Dim bar9 As New BarEditItem With {.EditValue = True, .EditWidth = 110}
        bar9.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar9.Edit = New RepositoryItemCheckEdit With {.GlyphAlignment = HorzAlignment.Default, .Caption = "Smooth Scrolling", .AllowFocused = False}
        bar9.Edit.Appearance.BackColor = Color.Transparent
        Dim GroupView As New RibbonPageGroup("View")
        GroupView.ShowCaptionButton = False
        GroupView.AllowTextClipping = False
        GroupView.ItemLinks.AddRange({bar8, bar7, bar9})




        Dim subMail As DevExpress.XtraBars.BarSubItem
        Dim bar14 As New BarButtonItem()
        bar14.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        bar14.Caption = "Send" + vbCrLf + "Message"
        bar14.LargeGlyph = New Bitmap("Images/custom mail 2.png")
        AddHandler bar14.ItemClick, Sub() Me.Reporting(MitaTix.Reporting.SMS)
        subMail = New DevExpress.XtraBars.BarSubItem
        subMail.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        subMail.Caption = "Mail"
        subMail.LargeGlyph = New Bitmap("Images/CheckNames.png")
        ' The caption carries size and colour tags for a two-line menu entry: a title line, then a
        ' grey description line.
        Dim barreceiptmail As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Only Receipt</size><br><color=gray>Send only report/receipt to business")
        barreceiptmail.AllowHtmlText = False
        barreceiptmail.Glyph = New Bitmap("Images/MailMergeStartEnvelopes.png")
        AddHandler barreceiptmail.ItemClick, Sub() Me.Reporting(MitaTix.Reporting.MAIL_RECEIPT)
        Dim barreceiptmailandmessage As New DevExpress.XtraBars.BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Receipt With Message</size><br><color=gray>Send receipt and mail merge message")
        barreceiptmailandmessage.AllowHtmlText = False
        barreceiptmailandmessage.Glyph = New Bitmap("Images/MailMergeStartLabels.png")
        AddHandler barreceiptmailandmessage.ItemClick, Sub() Me.Reporting(MitaTix.Reporting.MAIL_RECEIPT_ALSO_MESSAGE)

        ' No wrapping keeps each menu caption on the lines its tags define, instead of breaking at
        ' the menu width.
        barreceiptmail.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        barreceiptmailandmessage.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap

        Dim GroupNotify As New RibbonPageGroup("Notify")
        GroupNotify.ShowCaptionButton = True
        GroupNotify.AllowTextClipping = False
        ' The settings menu is shown at the mouse position.
        Dim settingmenu As New PopupMenu(Startup.RibbonControl1.Manager)
        Dim mailsetting As New BarButtonItem With {.AllowStubGlyph = DefaultBoolean.True, .Caption = "Mail Setting"}
        Dim smssetting As New BarButtonItem With {.AllowStubGlyph = DefaultBoolean.True, .Caption = "SMS Setting"}
        AddHandler smssetting.ItemClick, Sub() RibbonClass.SMSMMANAGER()
        ' Mail Setting opens the Email_Manager form as a child, while SMS Setting goes through
        ' RibbonClass.SMSMMANAGER.
        AddHandler mailsetting.ItemClick, Sub() Child(Email_Manager, False)
        settingmenu.AddItem(mailsetting)
        settingmenu.AddItem(smssetting)
        AddHandler GroupNotify.CaptionButtonClick, Sub() settingmenu.ShowPopup(Control.MousePosition)
        subMail.AddItems(New DevExpress.XtraBars.BarButtonItem() {barreceiptmail, barreceiptmailandmessage})
        GroupNotify.ItemLinks.AddRange({bar14, subMail})
        With RibbonCategory1
            ' All seven groups go onto the single page added to the category above, in this
            ' left-to-right order.
            .Pages(0).Groups.AddRange(New RibbonPageGroup() {GroupRibbonA1, GroupRibbonA4, GroupaactionAA1, GroupaactionA5, GroupView, GroupAdditional, GroupNotify})
        End With
        Startup.RibbonControl1.PageCategories.Add(RibbonCategory1)
    End Sub
    ''' <summary>
    ''' Works only when the focused row of AdvBandedGridView2 has a colid2 value above zero;
    ''' otherwise it shows a message and does nothing else. It has no return statement, so callers
    ''' get Nothing.
    ''' </summary>
    Public Function Reporting(ByVal Mode As Reporting)
        Dim Row_Id As Integer = 0
        Row_Id = GetRowValue(AdvBandedGridView2, colid2)
        Dim my_Report As XtraReport = Nothing
        If Row_Id > 0 Then
            WaitStart()
            ' SMS needs no report, so my_Report stays Nothing for that mode; every other mode
            ' loads the report file from disk.
            If Not Mode = MitaTix.Reporting.SMS Then
                my_Report = XtraReport.FromFile("Report\Ledger_Report.repx", True)
                Dim DB1 As DataClasses1DataContext = New DataClasses1DataContext
                ' Both bounds start as the current time and are only replaced if both ledger
                ' queries succeed.
                Dim minim As DateTime = Now
                Dim max As DateTime = Now
                Try
                    ' The earliest and latest ledger dates for this business in the current
                    ' company become the report Tag as "From … To …" in dd MMM yyyy form. If
                    ' either query throws, the error is ignored and the Tag is left unset.
                    minim = (From i In DB1.Business_Balance_Ledgers Where i.Company_Code = _CompanyCode And i.Identy = Row_Id Select i.Date).Min()
                    max = (From i In DB1.Business_Balance_Ledgers Where i.Company_Code = _CompanyCode And i.Identy = Row_Id Select i.Date).Max()
                    my_Report.Tag = "From " & minim.ToString("dd MMM yyyy") & " To " & max.ToString("dd MMM yyyy")
                Catch ex As Exception

                End Try
                ' Restricts the report to rows whose Business field equals the focused business
                ' id.
                my_Report.FilterString = "Business=" & Row_Id.ToString
            End If
            ' The wait indicator stops here for every mode except the two print modes. Those stop
            ' it only after the print tool has been created, so the indicator covers the report
            ' preparation.
            If Mode <> MitaTix.Reporting.PRINT AndAlso Mode <> MitaTix.Reporting.PRINTSHOW Then WaitStop()
            Select Case Mode
                Case MitaTix.Reporting.PDF
                    Dim Filename As String = (MitaTix.Reporting.PDF).ToString
                    ' The suggested file name is today's date in yyyy-MM-dd form followed by the
                    ' mode name. SaveFile supplies the chosen path.
                    Dim savecurrentfile = SaveFile(Filename, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.PDF.ToString)
                    my_Report.ExportToPdf(savecurrentfile)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                        ' Starts the containing folder with the file name passed as an argument,
                        ' so the saved file's location opens.
                        System.Diagnostics.Process.Start(Path.GetDirectoryName(savecurrentfile), Path.GetFileName(savecurrentfile))
                    End If
                Case MitaTix.Reporting.PRINT

                    Dim printTool As New ReportPrintTool(my_Report)
                    WaitStop()
                    printTool.Print()
                Case MitaTix.Reporting.PRINTSHOW
                    Dim printTool As New ReportPrintTool(my_Report)
                    WaitStop()
                    printTool.ShowPreviewDialog()

                Case MitaTix.Reporting.CSV
                    Dim Filename As String = (MitaTix.Reporting.CSV).ToString
                    Dim savecsvfile = SaveFile(Filename, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.CSV.ToString)

                    my_Report.ExportToCsv(savecsvfile)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                        System.Diagnostics.Process.Start(Path.GetDirectoryName(savecsvfile), Path.GetFileName(savecsvfile))
                    End If
                Case MitaTix.Reporting.IMAGE
                    Dim Filename As String = (MitaTix.Reporting.IMAGE).ToString
                    Dim saveimagefile = SaveFile(Filename, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.IMAGE.ToString)

                    my_Report.ExportToImage(saveimagefile)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                        System.Diagnostics.Process.Start(Path.GetDirectoryName(saveimagefile), Path.GetFileName(saveimagefile))
                    End If
                Case MitaTix.Reporting.MAIL_RECEIPT
                    ''Export To PDF And SEND SENT EMAIL'


                    Dim FileStream = New MemoryStream()
                    ' The PDF goes into memory rather than to disk. The stream is rewound to
                    ' position zero so the notify form reads it from its first byte.
                    my_Report.ExportToPdf(FileStream)
                    FileStream.Seek(0, SeekOrigin.Begin)
                    ' The mail form receives the business id and the in-memory PDF stream as its
                    ' attachment source.
                    Child(New frmUserBalanceNotify(Row_Id, NotifyMode.Email, FileStream), False)
                Case MitaTix.Reporting.MAIL_RECEIPT_ALSO_MESSAGE
                    ' The ledger mailed as PDF, then the text message, through the MAIL_RECEIPT and SMS cases.
                    Me.Reporting(MitaTix.Reporting.MAIL_RECEIPT)
                    Me.Reporting(MitaTix.Reporting.SMS)
                Case MitaTix.Reporting.SMS
                    ' The SMS form gets no attachment, only the business id.
                    Child(New frmUserBalanceNotify(Row_Id, NotifyMode.SMS, Nothing), False)
                Case MitaTix.Reporting.WEBPAGE

                    Dim Filename As String = (MitaTix.Reporting.WEBPAGE).ToString
                    ' Despite the variable name, this path holds the HTML export chosen through
                    ' SaveFile.
                    Dim savecsvfile = SaveFile(Filename, Now.ToString("yyyy-MM-dd") & MitaTix.Reporting.WEBPAGE.ToString)

                    my_Report.ExportToHtml(savecsvfile)
                    alert(Me.FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " & Mode.ToString.ToUpper & "?") = True Then
                        System.Diagnostics.Process.Start(Path.GetDirectoryName(savecsvfile), Path.GetFileName(savecsvfile))
                    End If
            End Select
        Else
            Msg("Please select one row after do action")
        End If
    End Function
    ''' <summary>
    ''' Order matters: the ribbon is built first, then both data sources get their connection
    ''' strings before any Fill. The detail query is parameterised with whatever business row is
    ''' focused once the balances are loaded.
    ''' </summary>
    Private Sub frmBusiness_Balance_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CreateOwnPage({"Business Ledger", "ldguserbalance"}, Color.FromArgb(196, 101, 199), {"Balance", "blanacepage"})
        ' Applies the shared grid setup to GridView1, then hides grouped columns so a grouped
        ' field is not shown twice.
        GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        GridView1.OptionsView.ShowGroupedColumns = False
        StopAnimation()
        SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.MySettings.Default.MitaTixConnectionString
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.MySettings.Default.MitaTixConnectionString

        SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
        SqlDataSource1.Fill()

        SqlDataSource2.Queries(0).Parameters(0).Value = GetRowValue(AdvBandedGridView2, colid2)
        SqlDataSource2.Fill()
    End Sub
    ''' <summary>
    ''' Returns the value of the column's first summary item as Object. It raises an error if the
    ''' column has no summary, which is why the chart code wraps each call.
    ''' </summary>
    Public Function GetTotal(ByVal col As DevExpress.XtraGrid.Columns.GridColumn)
        Return CType(col.Summary(0), DevExpress.XtraGrid.GridSummaryItem).SummaryValue
    End Function

    Public Sub deleterec()
        If CheckRow(AdvBandedGridView2) Then
            Try
                ' The id is read before the rows are deleted from the view, because afterwards the
                ' focused row would be a different business.
                Dim delId As Double = Val(GetRowValue(AdvBandedGridView2, colBusinessBalance_id))
                Me.AdvBandedGridView2.DeleteSelectedRows()
                Dim db As New DataClasses1DataContext
                ' Looks up the balance record by id, with Val converting the grid value to Double
                ' for the comparison. The record is then removed and submitted. Any failure in
                ' this sequence is reported through ErrorMessage.
                Dim bc As Business_Balance = (From i In db.Business_Balances Where i.id = delId Select i).FirstOrDefault
                db.Business_Balances.DeleteOnSubmit(bc)
                db.SubmitChanges()
            Catch ex As Exception
                ErrorMessage(ex)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the ledger form in adjust mode for the focused business only when CheckRow passes. New
    ''' uses an empty mode and id 0 instead.
    ''' </summary>
    Public Sub adjust()
        If CheckRow(AdvBandedGridView2) Then
            Child(New New_Ledger("adjust", CInt((GetRowValue(AdvBandedGridView2, colid2)))), False)
        End If
    End Sub
    ''' <summary>
    ''' Each time the focused business changes, its ledger rows are reloaded, then the chart is
    ''' rebuilt from the ledger column totals.
    ''' </summary>
    Private Sub AdvBandedGridView2_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles AdvBandedGridView2.FocusedRowChanged
        Try
            SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.MySettings.Default.MitaTixConnectionString
            SqlDataSource2.Queries(0).Parameters(0).Value = GetRowValue(AdvBandedGridView2, colid2)
            SqlDataSource2.Fill()
        Catch ex As Exception
            ErrorMessage(ex)
            ' If the reload fails, the chart is cleared and the method returns, so totals from a
            ' previous business are not shown.
            ChartControl1.Series(0).Points.Clear()
            Exit Sub
        Finally

        End Try

        Try
            ' The chart always gets exactly two points. For example, a credit total of 500 and a
            ' debit total of 300 give the bars Credit = 500 and Debit = 300. A failure while
            ' reading the totals is ignored and leaves whatever points were already added.
            ChartControl1.Series(0).Points.Clear()
            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Credit", New Object() {GetTotal(colCredit)}))
            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Debit", New Object() {GetTotal(colDebit)}))
        Catch ex As Exception

        Finally

        End Try
    End Sub
    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click


    End Sub
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

    End Sub

    ''' <summary>
    ''' Only BandedGridColumn1 is drawn by hand. Every other column keeps the default drawing
    ''' because e.Handled stays False for it.
    ''' </summary>
    Private Sub AdvBandedGridView2_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles AdvBandedGridView2.CustomDrawCell
        If e.Column Is BandedGridColumn1 Then
            Dim rect As Rectangle = e.Bounds
            ' The text is drawn 5 pixels higher and 5 pixels further right than the cell bounds.
            rect.Y = rect.Y - 5
            rect.X = rect.X + 5
            ' The sign picks the label and the minus is removed. Display text "-250" draws as "250
            ' Debit", "400" draws as "400 Credit", and empty text (Val gives 0) is labelled
            ' Credit.
            e.Appearance.DrawString(e.Cache, CType(IIf(Val(e.DisplayText) < 0, e.DisplayText.ToString.Replace("-", "") & " Debit", e.DisplayText.ToString.Replace("-", "") & " Credit"), String), rect)
            e.Handled = True
        End If
    End Sub

    Private Sub GridControl3_Click(sender As Object, e As EventArgs) Handles GridControl3.Click

    End Sub
End Class
