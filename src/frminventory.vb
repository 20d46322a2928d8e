' Builds the inventory screen's ribbon tab and keeps its item tiles, stock grid and chart in step
' with the database. On load, CreateOwnPage adds a coloured "Manage" category to the shared
' Startup ribbon, and Me.Refresh() fills both SQL data sources for the current _CompanyCode. The
' ribbon buttons work on the focused tile: they put its id in the shared EditRecordID and then
' open frmNew_Inventory in a mode, or delete the row through LINQ to SQL. After each action the
' screen calls Me.Refresh() again. Clicking a tile loads that item's ledger, and the chart is
' rebuilt from grid column summaries whenever the grid's row count changes.
Imports DevExpress.XtraBars.Ribbon
Imports System.Data.OleDb
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Printing.Core
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class frminventory
#Region "Custom Page Category"
    ''' <summary>
    ''' Index 0 of each array is the visible caption and index 1 is the control Name; the Load
    ''' handler passes {"Manage", "ctrinventorymanage"} and {"Inventory", "pageinventory"}.
    ''' HideAllHeader runs before anything is added. The category is attached to the ribbon only at
    ''' the very end, once all of its groups are built.
    ''' </summary>
    Public Sub CreateOwnPage(CategoryCaptionAndName As String(), CategoryColor As Color, PageCaptionAndName As String())
        HideAllHeader()

        Dim ownCategory As RibbonPageCategory

        'Create "OWN" category
        ownCategory = New RibbonPageCategory(CategoryCaptionAndName(0), CategoryColor, True)
        ownCategory.AutoStretchPageHeaders = True
        ' The category's Name, not its caption, is what the loop below matches, so reopening the
        ' screen finds the category left by the previous run.
        ownCategory.Name = CategoryCaptionAndName(1)

        'Create "GROUPs" and "BUTTONs" for the "HOME" page
        Dim OwnPage As New RibbonPage(PageCaptionAndName(0))
        OwnPage.Name = PageCaptionAndName(1)
        'Remove the "OwnCategory" if it is exist
        For Each obj As RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory.Collection
            If obj.Name = ownCategory.Name Then
                Startup.RibbonControl1.PageCategories.Remove(obj)
                Startup.RibbonControl1.Pages.Remove(OwnPage)
                Exit For
            End If
        Next
        ' The new page is selected before it joins its category. That category is added to the
        ' ribbon at the end of this method.
        Startup.RibbonControl1.SelectedPage = OwnPage
        ownCategory.Pages.Add(OwnPage)
#Region "PAGE"
#Region "GROUP 1"
        Dim NewHomeGroup As New RibbonPageGroup("New")
        With NewHomeGroup
            .ShowCaptionButton = False
            .AllowTextClipping = False
        End With
        Dim NewHome_InventoryButton As New BarButtonItem()
        With NewHome_InventoryButton
            ' Every item takes its Id from the shared bar manager's GetNewItemId, so items made on
            ' repeated loads do not collide with ids already in the ribbon.
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "New" & vbCrLf & "Inventory"
            ' New Bitmap with a relative path resolves against the process's current directory and
            ' throws if the file is missing there; the same applies to every image loaded in this
            ' class.
            .LargeGlyph = New Bitmap("Images/new.png")
        End With
        AddHandler NewHome_InventoryButton.ItemClick, AddressOf NewHome_InventoryButton_ItemClick
        NewHomeGroup.ItemLinks.AddRange(New BarItem() {NewHome_InventoryButton})
        OwnPage.Groups.Add(NewHomeGroup)
#End Region
#Region "GROUP 2"
        Dim delGroup As New RibbonPageGroup("Delete")
        With delGroup
            .ShowCaptionButton = False
            .AllowTextClipping = False
        End With
        Dim DelHome_AssetButton As New BarButtonItem()
        With DelHome_AssetButton
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Remove"
            .LargeGlyph = New Bitmap("Images/Delete_32x32.png")
        End With
        AddHandler DelHome_AssetButton.ItemClick, AddressOf DelHome_AssetButton_ItemClick
        delGroup.ItemLinks.AddRange(New BarItem() {DelHome_AssetButton})
        OwnPage.Groups.Add(delGroup)
#End Region
#Region "GROUP 3"
        Dim custGroup As New RibbonPageGroup("Change")
        With custGroup
            .ShowCaptionButton = False
            .AllowTextClipping = False
        End With
        Dim EditHome_CustomerButton As New BarButtonItem()
        With EditHome_CustomerButton
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Adjust"
            .LargeGlyph = New Bitmap("Images/Convert_32x32.png")
        End With
        AddHandler EditHome_CustomerButton.ItemClick, AddressOf EditHome_CustomerButton_ItemClick
        custGroup.ItemLinks.AddRange(New BarItem() {EditHome_CustomerButton})
        OwnPage.Groups.Add(custGroup)
#End Region
#Region "GROUP 4"
        Dim vendorGroup As New RibbonPageGroup("Actions")
        With vendorGroup
            .ShowCaptionButton = False
            .AllowTextClipping = False
        End With
        Dim editVendorsBtn As New BarButtonItem()
        With editVendorsBtn
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            ' This button opens frmNew_Inventory in ChangeAttenstion mode through
            ' EditVendorsButton_ItemClick; the caption keeps the same spelling as that mode.
            .Caption = "Edit" & vbCrLf & "Attenstion"
            .LargeGlyph = New Bitmap("Images/Edit_32x32.png")
        End With
        AddHandler editVendorsBtn.ItemClick, AddressOf EditVendorsButton_ItemClick


        '---------ADAPTER------
        Dim adapterGroup As New RibbonPageGroup("Advance")
        With adapterGroup
            .ShowCaptionButton = False
            .AllowTextClipping = False
        End With
        Dim refreshBtn As New BarButtonItem()
        With refreshBtn
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Refresh"
            .LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")
        End With
        ' Refresh reloads the data sources through AdapterAddnew_ItemClick.
        AddHandler refreshBtn.ItemClick, AddressOf AdapterAddnew_ItemClick
        Dim Clear As New BarButtonItem()
        With Clear
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Clear"
            .Glyph = New Bitmap("Images/SlicerClearFilter.png")
        End With
        Dim Reapply As New BarButtonItem()
        With Reapply
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Reapply"
            .Glyph = New Bitmap("Images/FilterReapply.png")
        End With
        Dim custom_filter As New BarButtonItem()
        With custom_filter
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Custom Filter"
            .Glyph = New Bitmap("Images/AdvancedFilterDialog.png")
        End With
        ' The three small-glyph items share the group with the large Refresh button, so the ribbon
        ' can stack them beside it.
        adapterGroup.ItemLinks.AddRange(New BarItem() {refreshBtn, Clear, Reapply, custom_filter})
        Dim Report As New BarButtonItem()
        Report.Caption = "Report"
        Report.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        Report.LargeGlyph = New Bitmap("Images/CreateReportInDesignView.png")
        ' With DropDown style and ActAsDropDown set to False, the button has two parts. Clicking
        ' its main part raises ItemClick, which shows the grid print preview. Clicking the arrow
        ' opens the pmgeneral popup with Quick Print and Export To.
        Report.ButtonStyle = BarButtonStyle.DropDown
        Report.ActAsDropDown = False
        AddHandler Report.ItemClick, AddressOf Report_ItemClick
        Dim pmgeneral = New PopupMenu(Startup.RibbonControl1.Manager)
        Dim btnGeneralQuickPrint As New BarButtonItem(Startup.RibbonControl1.Manager, "Quick Print")
        btnGeneralQuickPrint.Id = Startup.RibbonControl1.Manager.GetNewItemId()

        btnGeneralQuickPrint.Glyph = New Bitmap("Images/PrintListRange (2).png")
        Dim ExportTo As New BarSubItem(Startup.RibbonControl1.Manager, "Export To")
        ExportTo.Glyph = New Bitmap("Images/SaveHollow.png")
        Dim BtnRepExportToPDF As New BarButtonItem()
        BtnRepExportToPDF.Caption = "PDF"
        BtnRepExportToPDF.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        BtnRepExportToPDF.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True
        ' The PDF entry has no glyph of its own; AllowStubGlyph gives it a placeholder so it lines
        ' up with the other menu items.
        ExportTo.AddItems(New BarButtonItem() {BtnRepExportToPDF})

        pmgeneral.ItemLinks.AddRange(New BarItem() {btnGeneralQuickPrint, ExportTo})
        Report.DropDownControl = pmgeneral
        vendorGroup.ItemLinks.AddRange(New BarItem() {editVendorsBtn, Report})
        OwnPage.Groups.Add(vendorGroup)
        OwnPage.Groups.Add(adapterGroup)
#End Region
#End Region
        Dim ViewTypeCheckEdit As New BarEditItem()
        Dim item2 As New RepositoryItemCheckEdit()
        ' The three check items start as True, False and True. They are added to the View group in
        ' the order Show Footer, Fixed Group Top, Smooth Scrolling.
        ViewTypeCheckEdit.EditValue = True
        ViewTypeCheckEdit.EditWidth = 110
        ViewTypeCheckEdit.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        ViewTypeCheckEdit.Edit = item2
        item2.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default
        item2.Caption = "Fixed Group Top"
        item2.AllowFocused = False
        ' A transparent editor background lets the check boxes blend into the ribbon group.
        ViewTypeCheckEdit.Edit.Appearance.BackColor = Color.Transparent

        Dim ViewTypeCheckEdit2 As New BarEditItem()
        Dim item3 As New RepositoryItemCheckEdit()
        ViewTypeCheckEdit2.EditValue = False
        ViewTypeCheckEdit2.EditWidth = 110
        ViewTypeCheckEdit2.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        ViewTypeCheckEdit2.Edit = item3
        item3.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default
        item3.Caption = "Show Footer"
        item3.AllowFocused = False
        ViewTypeCheckEdit2.Edit.Appearance.BackColor = Color.Transparent

        Dim VIewTypeCheckEdit3 As New BarEditItem()
        Dim item4 As New RepositoryItemCheckEdit()
        VIewTypeCheckEdit3.EditValue = True
        VIewTypeCheckEdit3.EditWidth = 110
        VIewTypeCheckEdit3.Id = Startup.RibbonControl1.Manager.GetNewItemId()
        VIewTypeCheckEdit3.Edit = item4
        item4.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default
        item4.Caption = "Smooth Scrolling"
        item4.AllowFocused = False
        VIewTypeCheckEdit3.Edit.Appearance.BackColor = Color.Transparent
        Dim view As New RibbonPageGroup("View")
        With view
            .ShowCaptionButton = False
            .AllowTextClipping = False
        End With

        view.ItemLinks.AddRange(New BarItem() {ViewTypeCheckEdit2, ViewTypeCheckEdit, VIewTypeCheckEdit3})

        OwnPage.Groups.Add(view)
#Region "Mail group"
        Dim emailGroup As New RibbonPageGroup("Notify")
        With emailGroup
            ' Notify is the only group whose caption button is shown; clicking it opens the
            ' Mail/SMS settings popup built in emailGroup_CaptionButtonClick.
            .ShowCaptionButton = True
            .AllowTextClipping = False
        End With
        AddHandler emailGroup.CaptionButtonClick, AddressOf emailGroup_CaptionButtonClick

        Dim email_invoice As New BarButtonItem()
        With email_invoice
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Send" & vbCrLf & "Message"
            .LargeGlyph = New Bitmap("Images/custom mail 2.png")
        End With
        Dim attachButton As New BarSubItem()
        With attachButton
            .Id = Startup.RibbonControl1.Manager.GetNewItemId()
            .Caption = "Mail"
            .LargeGlyph = New Bitmap("Images/CheckNames.png")
        End With
        ' The caption is HTML-like markup: a larger title, a line break and a grey subtitle. It
        ' shows as formatting only because AllowHtmlText is set, and NoWrap keeps each subtitle on
        ' one line in the menu.
        Dim attachReceiptButton As New BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Only Receipt</size><br><color=gray>Send only report/receipt to business")
        attachReceiptButton.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True
        attachReceiptButton.Glyph = New Bitmap("Images/MailMergeStartEnvelopes.png")
        attachReceiptButton.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Dim attachAllandButton As New BarButtonItem(Startup.RibbonControl1.Manager, "<size=13>Receipt With Message</size><br><color=gray>Send receipt and mail merge message")
        attachAllandButton.Glyph = New Bitmap("Images/MailMergeStartLabels.png")
        attachAllandButton.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True
        attachAllandButton.ItemInMenuAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap

        attachButton.AddItem(attachAllandButton)
        attachButton.AddItem(attachReceiptButton)
        emailGroup.ItemLinks.AddRange(New BarItem() {email_invoice, attachButton})
        OwnPage.Groups.Add(emailGroup)
#End Region
        ' Adding the category last means the ribbon shows it only after every group and item
        ' exists.
        Startup.RibbonControl1.PageCategories.Add(ownCategory)
    End Sub



#End Region
    Private Sub TileView1_ItemClick(sender As Object, e As TileViewItemClickEventArgs) Handles TileView1.ItemClick
        Try
            ' Task.Run returns at once, so this Catch only sees failures to start the task. Errors
            ' from the fill are caught inside ShowGridOnThread1.
            Task.Run(AddressOf ShowGridOnThread1)
        Catch ex As Exception
            Msg("ERR")
        End Try
    End Sub
    ''' <summary>
    ''' Me.Invoke runs the lambda on the thread that owns the form and blocks the pool thread until
    ''' it returns, so the table adapter fill itself runs on the UI thread.
    ''' </summary>
    Private Sub ShowGridOnThread1()
        Me.Invoke(New MethodInvoker(
              Sub()
                  Try
                      ' The ledger is filtered by the focused tile's colItemID value, which
                      ' GetRowValue reads from TileView1.
                      TblinventoryledgerTableAdapter.Fill(MitaTixDataSet.tblinventoryledger, GetRowValue(TileView1, colItemID))
                  Catch ex As Exception
                      Msg("ERR")
                  End Try
              End Sub))
    End Sub
    ''' <summary>
    ''' Tile colours depend on the sign of the row's colCreditDebit value, and elements 1 and 3 of
    ''' the tile template are restyled; if the template has fewer elements, the error is swallowed.
    ''' Example: -5 gets the orange text and the flag-and-move image, and 10 gets the green/grey
    ''' text and the next-week flag. For 0 the first branch runs and the third block then overrides
    ''' it, giving grey "Empty" text and the this-week flag.
    ''' </summary>
    Private Sub TileView1_ItemCustomize(sender As Object, e As TileViewItemCustomizeEventArgs) Handles TileView1.ItemCustomize
        Try
            If TileView1.GetRowCellValue(e.RowHandle, colCreditDebit) <= 0 Then
                e.Item.Elements(3).Appearance.Normal.ForeColor = Color.FromArgb(255, 146, 108)
                e.Item.Elements(1).Appearance.Normal.ForeColor = Color.OrangeRed
                e.Item.Elements(3).Image = New Bitmap("Images/QuickStepTemplateFlagAndMove.png")
            ElseIf TileView1.GetRowCellValue(e.RowHandle, colCreditDebit) > 0 Then
                e.Item.Elements(3).Image = New Bitmap("Images/FlagNextWeek.png")
                e.Item.Elements(3).Appearance.Normal.ForeColor = Color.FromArgb(121, 169, 153)
                e.Item.Elements(1).Appearance.Normal.ForeColor = Color.FromArgb(106, 106, 106)
            End If
            If TileView1.GetRowCellValue(e.RowHandle, colCreditDebit) = 0 Then
                e.Item.Elements(3).Text = ""
                e.Item.Elements(3).Image = Nothing
                e.Item.Elements(3).Appearance.Normal.ForeColor = Color.Gray
                e.Item.Elements(3).Text = "Empty"
                e.Item.Elements(1).Appearance.Normal.ForeColor = Color.FromArgb(178, 178, 178)
                e.Item.Elements(3).Image = New Bitmap("Images/FlagThisWeek.png")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TileView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles TileView1.FocusedRowChanged

    End Sub
    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        ' Only the column whose FieldName is "GridColumn1" gets an icon. The icon depends on the
        ' same row's colAvailable: 0 or less shows Delete.png, and 3 shows Apply_16x16.png.
        If e.Column.FieldName = "GridColumn1" Then
            Dim cInfo = TryCast(e.Cell, GridCellInfo)

            If GridView1.GetRowCellValue(e.RowHandle, colAvailable) <= 0 Then
                TryCast(cInfo.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo).ContextImage = New Bitmap("Images/Delete.png")
            Else
                TryCast(cInfo.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo).ContextImage = New Bitmap("Images/Apply_16x16.png")
            End If
        End If
    End Sub
    Private Sub AccordionControl1_Click(sender As Object, e As EventArgs) Handles AccordionControl1.Click

    End Sub
    ''' <summary>
    ''' Returns the value of the column's first summary item as an untyped Object, so the column
    ''' must have at least one summary defined.
    ''' </summary>
    Function GetTotal(col As GridColumn)
        Return col.Summary(0).SummaryValue
    End Function
    ''' <summary>
    ''' The chart's first series is cleared and rebuilt each time the visible row count changes, so
    ''' filtering or reloading the grid keeps the points in step with the summaries.
    ''' </summary>
    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        ChartControl1.Series(0).Points.Clear()
        ChartControl1.Series(0).Points.Add(New SeriesPoint("Sale", GetTotal(colSold)))
        ChartControl1.Series(0).Points.Add(New SeriesPoint("Purchase", GetTotal(colPurchased)))
        ' A negative total is spotted by a minus sign in its text: a total of -3 leaves out the
        ' "Available" point, and 12 adds it.
        If Not GetTotal(colAvailable).ToString.Contains("-") Then
            ChartControl1.Series(0).Points.Add(New SeriesPoint("Available", GetTotal(colAvailable)))
        End If
    End Sub

    ''' <summary>
    ''' Fills the stock tiles and the low-stock list for the company, as frmManageItem's refresh fills its
    ''' list; the Me.Refresh() calls of this screen (Load, Refresh and after each change) call it.
    ''' </summary>
    Sub refresh()
        ' Both data sources get the same treatment, and the order matters. The connection string
        ' gets the XPO provider prefix, and the first parameter of the first query is set to the
        ' company code. Only then does Fill run, so each load uses the current settings.
        For Each source In {SqlDataSource1, SqlDataSource2}
            source.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
            source.Queries(0).Parameters(0).Value = _CompanyCode
            source.Fill()
        Next
    End Sub

    ''' <summary>
    ''' The ribbon is built first, then the data is loaded. After that the shared grid styling is
    ''' applied: the advanced design for GridView1 and the simple one for GridView2. StopAnimation
    ''' runs last.
    ''' </summary>
    Private Sub frminventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CreateOwnPage({"Manage", "ctrinventorymanage"}, Color.FromArgb(207, 78, 81), {"Inventory", "pageinventory"})
        Me.Refresh()
        GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        GridMajorProperty(GridView2, False, GridDesign.Simple, True)
        StopAnimation()
    End Sub
    Private Sub GridControl2_Click(sender As Object, e As EventArgs) Handles GridControl2.Click

    End Sub
    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub AccordionControlElement3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChartControl1_Click(sender As Object, e As EventArgs) Handles ChartControl1.Click

    End Sub

    Private Sub AccordionControlElement7_Click(sender As Object, e As EventArgs) Handles AccordionControlElement7.Click

    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        ' Filters tiles by a substring of the item name. Single quotes are doubled so the typed
        ' text stays inside the string literal; for example, O'Neil becomes '%O''Neil%'.
        TileView1.ActiveFilterString = "[Item Name] LIKE '%" & TextEdit1.Text.Replace("'", "''") & "%'"
    End Sub
    Private Sub NewHome_InventoryButton_ItemClick(sender As Object, e As ItemClickEventArgs)
        ' Opens frmNew_Inventory in NewRow mode, then reloads the lists; no row needs to be
        ' focused first.
        Child(New frmNew_Inventory(Mode.NewRow), False)
        Me.Refresh()
    End Sub
    Private Sub DelHome_AssetButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The delete runs only when CheckRow accepts the focused tile. The row is looked up again
        ' by the id of that tile and deleted in a new data context. SubmitChanges commits the
        ' delete before the screen reloads.
        If CheckRow(TileView1, "InventoryIFD") Then
            EditRecordID = GetRowValue(TileView1, colid)
            Dim db As New DataClasses1DataContext
            Dim speed = (From i In db.tblInventorylinqs
                         Where i.id = EditRecordID
                         Select i).FirstOrDefault
            db.tblInventorylinqs.DeleteOnSubmit(speed)
            db.SubmitChanges()
            Me.Refresh()
        End If
    End Sub

    Private Sub EditHome_CustomerButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If CheckRow(TileView1, "InventoryIFD") Then
            ' The focused tile's id is put in the shared EditRecordID before frmNew_Inventory
            ' opens in Adjust mode, and the lists are reloaded afterwards.
            EditRecordID = GetRowValue(TileView1, colid)
            Child(New frmNew_Inventory(Mode.Adjust), False)
            Me.Refresh()
        End If
    End Sub

    Private Sub EditVendorsButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If CheckRow(TileView1, "InventoryIFD") Then
            ' Same flow as Adjust, but frmNew_Inventory opens in ChangeAttenstion mode.
            EditRecordID = GetRowValue(TileView1, colid)
            Child(New frmNew_Inventory(Mode.ChangeAttenstion), False)
            Me.Refresh()
        End If
    End Sub
    Private Sub AdapterAddnew_ItemClick(sender As Object, e As ItemClickEventArgs)
        Me.Refresh()
    End Sub
    Private Sub Report_ItemClick(sender As Object, e As ItemClickEventArgs)
        ' Previews GridView1, the stock grid, not the tile view.
        GridView1.ShowPrintPreview()
    End Sub
    ''' <summary>
    ''' Set on the first caption-button click and reused after that, so the settings popup and its
    ''' items are built only once.
    ''' </summary>
    Private emailPopup As PopupMenu
    Private Sub emailGroup_CaptionButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.RibbonPageGroupEventArgs)
        ' The popup and its items are built on the first caption click and reused after.
        If emailPopup IsNot Nothing Then
            ' The cached popup opens at the current mouse position, next to the caption button
            ' just clicked.
            emailPopup.ShowPopup(MousePosition)
            Return
        End If
        Dim pmgeneral = New PopupMenu(Startup.RibbonControl1.Manager)
        Dim btnGeneralQuickPrint As New BarButtonItem() With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True, .Caption = "Mail Setting"}
        Dim btnGeneralPrintPreview As New BarButtonItem() With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True, .Caption = "SMS Setting"}


        pmgeneral.AddItem(btnGeneralQuickPrint)
        pmgeneral.AddItem(btnGeneralPrintPreview)

        ' Each item's handler is attached once, when the popup is built, so a click never raises
        ' its handler twice.
        AddHandler btnGeneralPrintPreview.ItemClick, AddressOf BtnGeneralPrintPreview_ItemClick
        AddHandler btnGeneralQuickPrint.ItemClick, AddressOf BtngeneralQuickPrint_ItemClick

        emailPopup = pmgeneral
        pmgeneral.ShowPopup(MousePosition)
    End Sub
    ''' <summary>
    ''' The SMS Setting item calls RibbonClass.SMSMMANAGER; this handler is Shared because it uses
    ''' no state of this form.
    ''' </summary>
    Private Shared Sub BtnGeneralPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        RibbonClass.SMSMMANAGER()
    End Sub

    ''' <summary>
    ''' The Mail Setting item passes Email_Manager to Child with the same False argument used for
    ''' the inventory forms.
    ''' </summary>
    Private Shared Sub BtngeneralQuickPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Child(Email_Manager, False)
    End Sub
End Class
