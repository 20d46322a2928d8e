' Shows a bank list and a ledger grid with their own ribbon page on the main form's ribbon. On
' load, the grid is styled, the ribbon page is queued for building on the UI thread, and
' SqlDataSource1 is filled for the current company code. Focusing a row in AdvBandedGridView1
' refills SqlDataSource2 with that row's bank name. The ribbon buttons open child forms for
' payments, expenses and adjustments, or act on GridView1 to print, export, sort, group and
' filter. Startup.RibbonControl1 and the two data sources are the state shared across these
' methods.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports MitaTix.GlobalModule
Public Class frmBank_Balance_List
    ''' <summary>
    ''' Builds this panel's ribbon category and page in a call queued on the UI thread, and returns before the page
    ''' exists. In both arrays, index 0 is the caption and index 1 is the name.
    ''' </summary>
    Sub CreateOwnPage(ByVal CategoryCaptionAndName As String(), ByVal CategoryColor As Color, ByVal PageCaptionAndName As String())
        ' This runs synchronously, so it finishes before the queued builder below starts.
        GlobalModule.HideAllHeader()
        ' BeginInvoke needs the form's window handle, which exists by the time Load calls this,
        ' and it posts the builder to run after Load returns.
        BeginInvoke(New MethodInvoker(Sub()
                     ' The third argument makes the category visible, and the Name from index 1 is
                     ' the key that the removal loop matches on a later opening.
                     Dim ownerCategory As RibbonPageCategory = New RibbonPageCategory(CategoryCaptionAndName(0), CategoryColor, True) With {
.AutoStretchPageHeaders = True,
.Name = CategoryCaptionAndName(1)
}
                     Dim peopleOwnerPage As RibbonPage = New RibbonPage(PageCaptionAndName(0)) With {.Name = PageCaptionAndName(1)}

                     ' A category left from an earlier opening is removed with its pages. The
                     ' match compares the two name strings by text.
                     For Each OneCategory As DevExpress.XtraBars.Ribbon.RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory
                         If OneCategory.Name = ownerCategory.Name Then
                             ' Exit For follows right after the removal, so at most one category
                             ' is removed and the loop does not go on over the collection it just
                             ' changed.
                             Startup.RibbonControl1.PageCategories.Remove(OneCategory)
                             Startup.RibbonControl1.Pages.Remove(peopleOwnerPage)
                             Exit For
                         End If
                     Next
                     ' The builder already runs on the UI thread, so this Invoke executes inline,
                     ' and the category is on the ribbon before the page is added to it.
                     Invoke(New MethodInvoker(Sub() Startup.RibbonControl1.PageCategories.Add(ownerCategory)))
                     ownerCategory.Pages.Add(peopleOwnerPage)

                     ' Every item takes its Id from the manager's GetNewItemId, so the Ids of the
                     ' new items stay distinct within the ribbon's manager.
                     Dim AddNewChildPage As BarSubItem = New BarSubItem With {
                         .Id = Startup.RibbonControl1.Manager.GetNewItemId,
                         .Caption = "New",
                         .LargeGlyph = SharedImageCollection1.ImageSource.Images("QuickSearchToRecipient.png")}
                     ' Clicking the "New" item itself opens a new bank payment, and its two menu
                     ' entries open the expense forms.
                     AddHandler AddNewChildPage.ItemClick, AddressOf AddNewBankPayment

                     ' The HTML caption shows a 13-point title over a gray description, which is
                     ' rendered only because AllowHtmlText is True.
                     Dim BtCheckImport As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Pay For Purchases</size><br><color=gray>Payment for purchases items") With {
                     .AllowHtmlText = DefaultBoolean.True,
                     .Glyph = SharedImageCollection1.ImageSource.Images("MailSelectNames.png")
}
                     ' Wrapping keeps the two-line HTML caption readable inside the dropdown menu.
                     BtCheckImport.ItemInMenuAppearance.Normal.TextOptions.WordWrap = WordWrap.Wrap
                     AddHandler BtCheckImport.ItemClick, AddressOf OpenNewExpense

                     Dim BtCheckExport As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Pay For Locals</size><br><color=gray>Payment for local payrolls") With {
                     .AllowHtmlText = DefaultBoolean.True
}
                     AddHandler BtCheckExport.ItemClick, AddressOf LocExpense
                     BtCheckExport.ItemInMenuAppearance.Normal.TextOptions.WordWrap = WordWrap.Wrap

                     AddNewChildPage.AddItems(New DevExpress.XtraBars.BarButtonItem() {BtCheckImport, BtCheckExport})
                     Dim GroupAddNewList As RibbonPageGroup = New RibbonPageGroup("New") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                     GroupAddNewList.ItemLinks.AddRange(New BarItem() {AddNewChildPage})


                     Dim BtCheckReportOption As BarButtonItem = New BarButtonItem With {
.Caption = "Adjust",
.Id = Startup.RibbonControl1.Manager.GetNewItemId,
.LargeGlyph = SharedImageCollection1.ImageSource.Images("Convert_32x32.png")
}
                     AddHandler BtCheckReportOption.ItemClick, AddressOf OpenAdjustment

                     ' Images under "Images/" resolve against the current working directory, and
                     ' the Bitmap constructor throws if a file is missing, which would stop the
                     ' queued builder part-way.
                     Dim BtCheckReportOption1 As BarButtonItem = New BarButtonItem With {
.Caption = "Report",
.Id = Startup.RibbonControl1.Manager.GetNewItemId,
.LargeGlyph = New Bitmap("Images/CreateReportInDesignView.png"),
.ButtonStyle = BarButtonStyle.DropDown,
.ActAsDropDown = False
}
                     ' The popup holds Quick Print and an "Export To" submenu that contains only
                     ' PDF.
                     Dim checkPrintContext As PopupMenu = New PopupMenu(Startup.RibbonControl1.Manager)
                     Dim checkPrintargetDesign As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Quick Print") With {.Id = Startup.RibbonControl1.Manager.GetNewItemId, .Glyph = New Bitmap("Images/PrintListRange (2).png")}
                     Dim checkExportReportTarget As BarSubItem = New BarSubItem(Startup.RibbonControl1.Manager, "Export To") With {.Glyph = New Bitmap("Images/SaveHollow.png")}
                     Dim checkExportReportTargetPDF As BarButtonItem = New BarButtonItem With {.Caption = "PDF", .Id = Startup.RibbonControl1.Manager.GetNewItemId, .AllowStubGlyph = DefaultBoolean.True}
                     checkExportReportTarget.AddItems(New BarButtonItem() {checkExportReportTargetPDF})
                     checkPrintContext.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {checkPrintargetDesign, checkExportReportTarget})
                     BtCheckReportOption1.DropDownControl = checkPrintContext
                     ' Report previews, Quick Print prints and PDF exports the ledger grid.
                     AddHandler BtCheckReportOption1.ItemClick, Sub() GridView1.ShowPrintPreview()
                     AddHandler checkPrintargetDesign.ItemClick, Sub() GridView1.Print()
                     AddHandler checkExportReportTargetPDF.ItemClick, Sub()
                                                                          ' Only a non-empty path from SaveFile leads to an
                                                                          ' export, so an empty return writes nothing.
                                                                          Dim file = SaveFile(".PDF", "Bank Ledger")
                                                                          If file <> "" Then GridView1.ExportToPdf(file)
                                                                      End Sub

                     Dim GroupAddNewAction As RibbonPageGroup = New RibbonPageGroup("Action") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                     GroupAddNewAction.ItemLinks.AddRange(New BarItem() {BtCheckReportOption, BtCheckReportOption1})


                     'Refresh of Grid Components: 
                     Dim BarButtonCheckReportRefresh As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId, .Caption = "Refresh", .LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")}
                     ' Refresh refills only SqlDataSource1, and the ledger in SqlDataSource2
                     ' reloads on a row focus change or after an adjustment.
                     AddHandler BarButtonCheckReportRefresh.ItemClick, Sub() SqlDataSource1.Fill()
                     Dim GroupRefresh As RibbonPageGroup = New RibbonPageGroup("Refresh") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                     GroupRefresh.ItemLinks.AddRange(New BarItem() {BarButtonCheckReportRefresh})

                     Dim AddNewBtGroupFilter As BarSubItem = New BarSubItem With {
                         .Caption = "Filter",
                         .Id = Startup.RibbonControl1.Manager.GetNewItemId,
                         .LargeGlyph = New Bitmap("Images/Filter_32x32.png")}
                     Dim BtDateFilter As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Date") With {
.AllowStubGlyph = DefaultBoolean.True,
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim BtAdvancedFilter As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Advanced") With {
.Glyph = SharedImageCollection1.ImageSource.Images("AdvancedFilterDialog.png"),
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim BtClearSort As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Clear Sort") With {
                     .Glyph = SharedImageCollection1.ImageSource.Images("SortRemoveAllSorts.png"),
                     .Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim BtClearGroup As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Clear Group") With {
.Glyph = SharedImageCollection1.ImageSource.Images("GroupItems.png"),
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim BtClearFilter As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Clear Filter") With {
.Glyph = SharedImageCollection1.ImageSource.Images("FilterClear.png"),
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     ' The Filter submenu groups the Date and Advanced entries, while the three
                     ' Clear buttons sit directly in the "Additional" group.
                     AddNewBtGroupFilter.AddItems(New BarButtonItem() {BtDateFilter, BtAdvancedFilter})
                     ' These act on GridView1 only, and AdvBandedGridView1 keeps its own sorting,
                     ' grouping and filters.
                     AddHandler BtClearSort.ItemClick, Sub() GridView1.ClearSorting()
                     AddHandler BtClearGroup.ItemClick, Sub() GridView1.ClearGrouping()
                     AddHandler BtClearFilter.ItemClick, Sub() GridView1.ClearColumnsFilter()

                     Dim GroupRecordFilter As RibbonPageGroup = New RibbonPageGroup("Additional") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                     GroupRecordFilter.ItemLinks.AddRange(New BarItem() {AddNewBtGroupFilter, BtClearGroup, BtClearSort, BtClearFilter})

                     ' The three check boxes start as Fixed Group Top checked, Show Footer
                     ' unchecked and Smooth Scrolling checked.
                     Dim BeiFixedGroupTop As DevExpress.XtraBars.BarEditItem = New DevExpress.XtraBars.BarEditItem With {
.EditValue = True,
.EditWidth = 110,
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim CheckFixedGroupTop As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {
.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default,
.Caption = "Fixed Group Top",
.AllowFocused = False
}
                     BeiFixedGroupTop.Edit = CheckFixedGroupTop
                     ' A transparent background makes the check box blend with the ribbon group
                     ' behind it.
                     BeiFixedGroupTop.Edit.Appearance.BackColor = Color.Transparent
                     Dim BeiShowFooter As BarEditItem = New BarEditItem With {
.EditValue = False,
.EditWidth = 110,
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim CheckShowFooter As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {
.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default,
.Caption = "Show Footer",
.AllowFocused = False
}
                     BeiShowFooter.Edit = CheckShowFooter
                     BeiShowFooter.Edit.Appearance.BackColor = Color.Transparent

                     Dim BeiSmoothScrolling As BarEditItem = New BarEditItem With {
.EditValue = True,
.EditWidth = 110,
.Id = Startup.RibbonControl1.Manager.GetNewItemId
}
                     Dim CheckSmoothScrolling As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {
.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default,
.Caption = "Smooth Scrolling",
.AllowFocused = False
}
                     BeiSmoothScrolling.Edit = CheckSmoothScrolling
                     BeiSmoothScrolling.Edit.Appearance.BackColor = Color.Transparent

                     Dim GroupPayrollViewOption As RibbonPageGroup = New RibbonPageGroup("View") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                     GroupPayrollViewOption.ItemLinks.AddRange(New BarItem() {BeiShowFooter, BeiFixedGroupTop, BeiSmoothScrolling})
                     ' Groups appear in array order, so "Additional" comes after "View" even
                     ' though it is built earlier.
                     peopleOwnerPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {GroupAddNewList, GroupAddNewAction, GroupRefresh, GroupPayrollViewOption, GroupRecordFilter})

                     ' Selecting the page brings the new tab to the front once building is done.
                     Invoke(New MethodInvoker(Sub() Startup.RibbonControl1.SelectedPage = peopleOwnerPage))
                 End Sub))
    End Sub
    Private Sub frmBank_Balance_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is set up before the ribbon page is queued and before any data is loaded.
        GridMajorProperty(Me.GridView1, False, GridDesign.Advanced, True)
        ' "ldguserbalance" is the category name that CreateOwnPage looks for when it removes a
        ' category left from an earlier opening.
        CreateOwnPage(New String() {"Business Ledger", "ldguserbalance"}, Color.FromArgb(196, 101, 199), New String() {"Balance", "blanacepage"})

        ' The company code must be in the first parameter of the first query before Fill, or the
        ' query runs with whatever value it held before.
        SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
        ' The XpoProvider prefix names the SQL Server provider in front of the stored connection
        ' string.
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.Settings.MitaTixConnectionString
        SqlDataSource1.Fill()
    End Sub
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

    End Sub
    Private Sub AdvBandedGridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles AdvBandedGridView1.FocusedRowChanged

        Try
            ' The ledger of the bank chosen in the list on the left.
            SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.Settings.MitaTixConnectionString
            ' The bank name in the focused row becomes the ledger query's parameter, for example
            ' switching from one bank row to another reloads that bank's entries.
            SqlDataSource2.Queries(0).Parameters(0).Value = GetRowValue(AdvBandedGridView1, colBankName1)
            SqlDataSource2.Fill()
        Catch ex As Exception
            Msg(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' These three handlers are Shared because they use no state of the form, only the form types
    ''' they open.
    ''' </summary>
    Private Shared Sub AddNewBankPayment(sender As Object, e As ItemClickEventArgs)
        ' An empty mode string and 0 open the ledger form for a new payment, unlike the "Adjust"
        ' call in OpenAdjustment.
        Child(New New_Bank_Ledger("", 0), False)
    End Sub
    Private Shared Sub OpenNewExpense(sender As Object, e As ItemClickEventArgs)
        ' "Purchase" selects the purchases variant; LocExpense passes an empty string for local
        ' payrolls.
        Child(New frmNew_Expenses("Purchase"), False)
    End Sub
    Private Shared Sub LocExpense(sender As Object, e As ItemClickEventArgs)
        Child(New frmNew_Expenses(""), False)
    End Sub

    ''' <summary>
    ''' Adjusts the balance of the bank chosen in the list, then reloads its ledger.
    ''' </summary>
    Private Sub OpenAdjustment(sender As Object, e As ItemClickEventArgs)
        ' Nothing opens unless CheckRow accepts the "BankName" value of the focused bank row.
        If CheckRow(AdvBandedGridView1, "BankName") Then
            ' The bank name goes to the ledger form together with the "Adjust" mode.
            Child(New New_Bank_Ledger("Adjust", GetRowValue(AdvBandedGridView1, colBankName1)), False)
            ' The refill runs right after Child returns and reuses the bank parameter set by the
            ' last focus change.
            SqlDataSource2.Fill()
        End If
    End Sub


End Class
