' A form that lists receipts for the current company in a grid that switches between a card (tile)
' view and a grouped list view. On load it builds its own ribbon page and a side navigation bar of
' column items, then fills the data source. The ribbon buttons route through NewRecord, EditRecord
' and Reporting. EditRecord takes the focused row's id via checkrowreductionandgeteditrecordid,
' stores it in EditRecordID and opens New_Receipt. Every path that opens New_Receipt calls refresh
' afterwards to reload the list.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI
Imports System.IO
Public Class Receipt
    ''' <summary>
    ''' Reloads the grid's data. The connection string and the company code parameter must both be
    ''' set before Fill, because Fill runs the first query with whatever connection and parameter
    ''' value are current at that moment.
    ''' </summary>
    Sub refresh()
        ' The stored connection string is prefixed with the XPO provider key, so the data source
        ' connects through the MSSqlServer provider.
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
        SqlDataSource1.Fill()
    End Sub
    ''' <summary>
    ''' Returns False when CheckRow rejects the active view. Otherwise it returns the focused row's
    ''' id and also stores it in EditRecordID. The view is chosen by which one is currently the
    ''' grid's MainView. Callers test the result in an If, so an id of 0 counts as False just like a
    ''' rejected row.
    ''' </summary>
    Public Function checkrowreductionandgeteditrecordid()
        If GridControl1.MainView Is GridView1 Then
            If CheckRow(GridView1) = False Then
                Return False
            Else
                EditRecordID = GetRowValue(GridView1, colid)
                Return EditRecordID
            End If
        Else
            If CheckRow(TileView1) = False Then
                Return False
            Else
                EditRecordID = GetRowValue(TileView1, colid)
                Return EditRecordID
            End If
        End If

    End Function
    Dim Report As Receipt_Report
    ''' <summary>
    ''' Runs the chosen output action for the focused receipt. Task.Run only hands the work straight
    ''' back to the UI thread through Invoke, so every step, including the dialogs, runs on the UI
    ''' thread. The function returns no value.
    ''' </summary>
    Public Function Reporting(Mode As Reporting)
        Dim reportTask = Task.Run(
        Sub()
            Me.Invoke(Sub()
                          Dim EditRecord As Integer = 0
                          Try
                              ' The cast to GridView throws when the tile view is the MainView,
                              ' and the Catch then reads the same "id" field from the TileView
                              ' instead.
                              EditRecord = CType(GridControl1.MainView, GridView).GetFocusedRowCellValue("id")
                          Catch ex As Exception
                              EditRecord = CType(GridControl1.MainView, TileView).GetFocusedRowCellValue("id")
                          End Try
                          Dim Report As XtraReport = Nothing
                          ' An id of 0 means no row was read, so the user gets a message instead
                          ' of an action.
                          If EditRecord > 0 Then
                              WaitStart()
                              ' SMS needs no report, so in that mode Report stays Nothing and the
                              ' report file is not loaded.
                              If Mode <> Mode.SMS Then

                                  ' The layout is loaded from a path relative to the working
                                  ' directory. The filter narrows it to the single receipt, for
                                  ' example id 42 gives "id=42".
                                  Report = XtraReport.FromFile("Report\Receipt_Report.repx", True)
                                  Report.FilterString = "id=" & EditRecord.ToString
                              End If
                              Select Case Mode
                                  Case Mode.PRINT
                                      Dim pdftool = New ReportPrintTool(Report)
                                      WaitStop()
                                      pdftool.Print()
                                  Case Mode.PRINTSHOW
                                      Dim pdftool = New ReportPrintTool(Report)
                                      WaitStop()
                                      pdftool.ShowPreviewDialog()
                                  Case Mode.MAIL_RECEIPT
                                      ' The PDF is written into memory rather than to disk. The
                                      ' stream is rewound to position 0 so that frmReceiptNotify
                                      ' reads it from the start.
                                      Dim ms = New MemoryStream()
                                      Report.ExportToPdf(ms)
                                      ms.Seek(0, SeekOrigin.Begin)
                                      Child(New frmReceiptNotify(EditRecord, NotifyMode.Email, ms), False)
                                  Case Mode.SMS
                                      Child(New frmReceiptNotify(EditRecord, NotifyMode.SMS, Nothing), False)
                                  Case Mode.CSV
                                      WaitStop()
                                      ' SaveFile gets the mode name and a default file name. That
                                      ' name is today's date as yyyy-MM-dd followed directly by
                                      ' the mode name, with no separator.
                                      Dim B = SaveFile(Mode.CSV.ToString, Now.ToString("yyyy-MM-dd") & Mode.CSV.ToString)
                                      Report.ExportToCsv(B)
                                      alert(FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                                      If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") Then
                                          ' The folder is passed as the program to start and the
                                          ' saved file name as its argument.
                                          Process.Start(System.IO.Path.GetDirectoryName(B), System.IO.Path.GetFileName(B))
                                      End If
                                  Case Mode.IMAGE
                                      WaitStop()
                                      Dim B = SaveFile(Mode.IMAGE.ToString, Now.ToString("yyyy-MM-dd") & Mode.IMAGE.ToString)
                                      Report.ExportToImage(B)
                                      alert(FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                                      If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") Then
                                          Process.Start(System.IO.Path.GetDirectoryName(B), System.IO.Path.GetFileName(B))
                                      End If
                                  Case Mode.PDF
                                      WaitStop()
                                      Dim B = SaveFile(Mode.PDF.ToString, Now.ToString("yyyy-MM-dd") & Mode.PDF.ToString)
                                      Report.ExportToPdf(B)
                                      alert(FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")

                                      If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") Then
                                          Process.Start(System.IO.Path.GetDirectoryName(B), System.IO.Path.GetFileName(B))
                                      End If

                                  Case Mode.WEBPAGE
                                      WaitStop()
                                      Dim B = SaveFile(Mode.WEBPAGE.ToString, Now.ToString("yyyy-MM-dd") & Mode.WEBPAGE.ToString)
                                      Report.ExportToHtml(B)
                                      alert(FindForm, Mode.ToString & " Exported !", Mode.ToString & " has been saved succesfully to the location.")
                                      If Question("Do you want to Open location of just now saved " + Mode.ToString.ToUpper + "?") Then
                                          Process.Start(System.IO.Path.GetDirectoryName(B), System.IO.Path.GetFileName(B))
                                      End If
                              End Select
                          Else
                              Msg("Please select one row after do action")
                          End If
                      End Sub)
        End Sub)
    End Function
    ''' <summary>
    ''' Builds three navigation groups (Group, Sort A-Z, Sort Z-A) and one item per grid column,
    ''' captioned with the column's field name. Each item is linked into all three groups.
    ''' </summary>
    Private Sub ApplyingNavBars()

        Dim _Group As NavBarGroup = NavBarControl1.Groups.Add()
        _Group.Caption = "Group"
        _Group.LargeImage = SharedImageCollection1.ImageSource.Images("GroupLevel.png")
        Dim _GroupUP As NavBarGroup = NavBarControl1.Groups.Add()
        _GroupUP.Caption = "Sort (A-Z)"
        _GroupUP.LargeImage = SharedImageCollection1.ImageSource.Images("SortUp.png")
        Dim _GroupDown As NavBarGroup = NavBarControl1.Groups.Add()
        _GroupDown.Caption = "Sort (Z-A)"
        _GroupDown.LargeImage = SharedImageCollection1.ImageSource.Images("SortDown.png")


        For Each _Column As GridColumn In GridView1.Columns
            Dim _Item As NavBarItem = NavBarControl1.Items.Add()
            _Item.Caption = _Column.FieldName
            ' The comparison is on the full type name, so only DateTime columns get the clock
            ' icon. Nullable dates do not match.
            If _Column.ColumnType.ToString = "System.DateTime" Then
                _Item.SmallImage = SharedImageCollection1.ImageSource.Images("Time_16x16")

            End If

            ' Field names are lowered first, so "ID" or "Company Code" are also kept out of the
            ' groups. Their items are still created, but they are not linked anywhere.
            Select Case _Column.FieldName.ToLower
                Case "id", "company code"
                Case Else
                    _GroupUP.ItemLinks.Add(_Item)
                    _GroupDown.ItemLinks.Add(_Item)
                    _Group.ItemLinks.Add(_Item)
            End Select
        Next
        NavBarControl1.Groups.Add(_Group)
        NavBarControl1.Groups.Add(_GroupUP)
        NavBarControl1.Groups.Add(_GroupDown)
    End Sub
    ''' <summary>
    ''' Adds a coloured ribbon category with one page to the Startup ribbon. CategoryCaptionAndName
    ''' and PageCaptionAndName are each a two-element array: caption at 0 and name at 1.
    ''' HideAllHeader runs first, and the ribbon is then built on the UI thread through Invoke.
    ''' </summary>
    Sub CreateOwnPage(ByVal CategoryCaptionAndName As String(), ByVal CategoryColor As Color, ByVal PageCaptionAndName As String())

        HideAllHeader()
        Dim _action = Task.Run(
        Sub()
            Me.Invoke(Sub()
                          ' The page is created with the category caption, but Page.Text and
                          ' Page.Name are reassigned below. With the load-time arguments, the
                          ' category becomes "Payment"/"ctrpayment" and the page becomes
                          ' "Receipt"/"pagereceipt".
                          Dim PageCategory = New DevExpress.XtraBars.Ribbon.RibbonPageCategory(CategoryCaptionAndName(0))
                          Dim Page = New DevExpress.XtraBars.Ribbon.RibbonPage(CategoryCaptionAndName(0))
                          ' Set the page category and page names.
                          PageCategory.Name = CategoryCaptionAndName(1)
                          ' This name is overwritten a few lines later by PageCaptionAndName(1),
                          ' which is the value the page keeps.
                          Page.Name = PageCategory.Name

                          ' Set the page category color.
                          PageCategory.Color = CategoryColor
                          ' Show the ribbon page category.
                          PageCategory.ShowCaption = True
                          ' Set the ribbon page captions.
                          Page.Text = PageCaptionAndName(0)
                          ' Name the ribbon pages.
                          Page.Name = PageCaptionAndName(1)
                          ' The commands of this page, as the sale invoice list has them.
                          Dim Manager = Startup.RibbonControl1.Manager
                          ' Each button takes its Id from the Startup ribbon's manager so the ids
                          ' do not clash with other items in that manager. The glyph files are
                          ' loaded from the Images folder relative to the working directory.
                          Dim btnNew As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "New", .LargeGlyph = New Bitmap("Images/Add_32x32.png")}
                          AddHandler btnNew.ItemClick, AddressOf NewRecord
                          Dim btnRemove As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Remove", .LargeGlyph = New Bitmap("Images/Delete_32x32.png")}
                          AddHandler btnRemove.ItemClick, Sub() EditRecord(Mode.DeleteRow)
                          Dim btnEdit As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Edit", .LargeGlyph = New Bitmap("Images/Edit_32x32.png")}
                          AddHandler btnEdit.ItemClick, Sub() EditRecord(Mode.EditRow)
                          ' The body previews the receipt; the arrow opens Quick Print and the PDF export.
                          Dim btnReceipt As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Receipt", .LargeGlyph = SharedImageCollection1.ImageSource.Images("FileInternetFax.png"),
                              .ButtonStyle = BarButtonStyle.DropDown, .ActAsDropDown = False, .RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large}
                          ' The fully qualified enum is used here because inside this form
                          ' "Reporting" names the method.
                          AddHandler btnReceipt.ItemClick, Sub() Reporting(MitaTix.Reporting.PRINTSHOW)
                          Dim btnQuickPrint As New BarButtonItem(Manager, "Quick Print") With {.Id = Manager.GetNewItemId, .Glyph = New Bitmap("Images/PrintListRange (2).png")}
                          AddHandler btnQuickPrint.ItemClick, Sub() Reporting(MitaTix.Reporting.PRINT)
                          Dim btnExport As New BarSubItem(Manager, "Export To") With {.Glyph = New Bitmap("Images/SaveHollow.png")}
                          Dim btnPdf As New BarButtonItem(Manager, "PDF") With {.Id = Manager.GetNewItemId, .AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True}
                          AddHandler btnPdf.ItemClick, Sub() Reporting(MitaTix.Reporting.PDF)
                          btnExport.AddItems(New BarItem() {btnPdf})
                          Dim popup As New PopupMenu(Manager)
                          popup.ItemLinks.AddRange(New BarItem() {btnQuickPrint, btnExport})
                          btnReceipt.DropDownControl = popup
                          Dim btnRefresh As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Refresh", .LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")}
                          ' Only refresh is wired here, so this button reloads the data but does
                          ' not touch the view or the navigation bar.
                          AddHandler btnRefresh.ItemClick, AddressOf refresh
                          Dim btnSMS As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Send" & vbCrLf & "Message", .LargeGlyph = New Bitmap("Images/custom mail 2.png")}
                          AddHandler btnSMS.ItemClick, Sub() Reporting(MitaTix.Reporting.SMS)
                          Dim btnMail As New BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Mail", .LargeGlyph = New Bitmap("Images/CheckNames.png")}
                          AddHandler btnMail.ItemClick, Sub() Reporting(MitaTix.Reporting.MAIL_RECEIPT)
                          Dim GroupNew As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("New") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                          GroupNew.ItemLinks.Add(btnNew)
                          Dim GroupDelete As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Delete") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                          GroupDelete.ItemLinks.Add(btnRemove)
                          Dim GroupAction As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Action") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                          GroupAction.ItemLinks.AddRange(New BarItem() {btnEdit, btnReceipt})
                          Dim GroupRefresh As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Refresh") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                          GroupRefresh.ItemLinks.Add(btnRefresh)
                          Dim GroupNotify As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Notify") With {.ShowCaptionButton = False, .AllowTextClipping = False}
                          GroupNotify.ItemLinks.AddRange(New BarItem() {btnSMS, btnMail})
                          ' The groups appear on the page in array order: New, Delete, Action,
                          ' Refresh, Notify.
                          Page.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {GroupNew, GroupDelete, GroupAction, GroupRefresh, GroupNotify})
                          PageCategory.Pages.Add(Page)
                          Startup.RibbonControl1.SelectedPage = Page
                          Startup.RibbonControl1.PageCategories.Add(PageCategory)
                      End Sub)
        End Sub)
    End Sub
    ''' <summary>
    ''' Opens the focused receipt (card or list) in New_Receipt in the given mode, then reloads the
    ''' list. EditRecordID changes only when a row is focused.
    ''' </summary>
    Public Sub EditRecord(ByVal action As Mode)
        ' The editor opens only when a focused row with a non-zero id was found. EditRecordID has
        ' been set by then.
        If checkrowreductionandgeteditrecordid() Then
            ' New_Receipt receives only the mode, and the list is reloaded after Child returns.
            Child(New New_Receipt(action), False)
            refresh()
        End If

    End Sub
    ''' <summary>
    ''' Opens an empty New_Receipt in NewRow mode, without checking for a focused row, and then
    ''' reloads the list.
    ''' </summary>
    Sub NewRecord()
        Child(New New_Receipt(Mode.NewRow), False)
        refresh()
    End Sub
    ''' <summary>
    ''' The ribbon page is built before the first data fill. The navigation bar is filled from
    ''' GridView1's columns, then kept hidden with only panel 1 shown until the list view is chosen.
    ''' </summary>
    Private Sub Receipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        CreateOwnPage(New String() {"Payment", "ctrpayment"}, Color.FromArgb(222, 178, 109), New String() {"Receipt", "pagereceipt"})
        refresh()
        NavBarControl1.Visible = False
        ApplyingNavBars()
        SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        StopAnimation()
    End Sub

    Private Sub TileView1_RowCountChanged(sender As Object, e As EventArgs) Handles TileView1.RowCountChanged
        ' The count shown in the status bar uses bold markup. Only the tile view's row count is
        ' reported here, so changes in the list view do not update it.
        Startup.BarStaticItem1.Caption = "Total <B>" + TileView1.RowCount.ToString + "</b>"

    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub
    ''' <summary>
    ''' The changes sit between StartTransition and EndTransition so the switch between views is
    ''' animated as one step.
    ''' </summary>
    Private Sub OfficeNavigationBar1_ItemClick(sender As Object, e As NavigationBarItemEventArgs) Handles OfficeNavigationBar1.ItemClick
        TransitionManager1.StartTransition(Me)
        Dim i As Integer = SplitContainerControl1.Panel2.Width
        ' Only the item captioned "Card" selects the tile view. Any other item shows the list view
        ' with the navigation panel and groups rows by the "Payment Method" column.
        If e.Item.Text = "Card" Then
            NavBarControl1.Visible = False
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            GridControl1.MainView = TileView1
        Else
            SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            GridControl1.MainView = GridView1
            NavBarControl1.Visible = True
            GridView1.Columns("Payment Method").GroupIndex = 0
        End If
        TransitionManager1.EndTransition()
    End Sub

End Class
