' Lists the current company's items in a DevExpress grid and adds a colour-coded "Manage" ribbon
' category with an "Items" page to the shared Startup ribbon. That page holds commands to add,
' edit, delete, refresh, filter, print, export and make barcode sheets. On load the form builds
' that ribbon page, starts reloading SqlDataSource1 for _CompanyCode, applies the GlobalModule
' grid settings, and fills a side nav bar with one link per grid column under Group and Sort
' groups. Clicking a nav link groups or sorts by that column, depending on which group is open,
' and moving to another row redraws the price chart for it. After an add, edit or delete, refresh
' runs again; edit and barcode commands write the focused row's id to EditRecordID before they
' open their child form.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Navigation
Imports System.Data.Linq.SqlClient
Imports System.Linq.Expressions
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraNavBar
Public Class frmManageItem

    ''' <summary>
    ''' Builds three nav bar groups ("Group", "Sort (A-Z)", "Sort (Z-A)") that all hold the same
    ''' links, one per grid column. It reads GridView1.Columns, so the grid's columns must already
    ''' exist when the form's Load handler calls it.
    ''' </summary>
    Private Sub ApplyingNavBars()

        Dim CreatingNewGroup As NavBarGroup = NavBarControl1.Groups.Add()
        CreatingNewGroup.Caption = "Group"
        CreatingNewGroup.LargeImage = SharedImageCollection1.ImageSource.Images("GroupLevel.png")

        Dim CreatingNewGroup1 As NavBarGroup = NavBarControl1.Groups.Add()
        CreatingNewGroup1.Caption = "Sort (A-Z)"
        CreatingNewGroup1.LargeImage = SharedImageCollection1.ImageSource.Images("GroupLevel.png")

        Dim CreatingNewGroup2 As NavBarGroup = NavBarControl1.Groups.Add()
        CreatingNewGroup2.Caption = "Sort (Z-A)"
        CreatingNewGroup2.LargeImage = SharedImageCollection1.ImageSource.Images("GroupLevel.png")

        ' Each link's caption is the column's FieldName, and NavBarControl1_LinkClicked later uses
        ' that caption as the key into GridView1.Columns. Renaming the caption would break that
        ' lookup.
        For Each column As GridColumn In GridView1.Columns
            Dim newItem As NavBarItem = NavBarControl1.Items.Add()
            newItem.Caption = column.FieldName
            ' Compares the type's full name as text, so only columns bound to System.DateTime get
            ' the small icon.
            If column.ColumnType.ToString = "System.DateTime" Then
                newItem.SmallImage = SharedImageCollection1.ImageSource.Images("GroupLevel.png")
            End If

            Dim fieldName As String = column.FieldName.ToLower()
            If fieldName <> "id" And fieldName <> "Company Code" Then
                ' One NavBarItem is linked into all three groups, so a click reaches the same
                ' handler from any of them; the handler tells them apart by the active group.
                CreatingNewGroup1.ItemLinks.Add(newItem)
                CreatingNewGroup2.ItemLinks.Add(newItem)
                CreatingNewGroup.ItemLinks.Add(newItem)
            End If
        Next

        NavBarControl1.Groups.Add(CreatingNewGroup)
        NavBarControl1.Groups.Add(CreatingNewGroup1)
        NavBarControl1.Groups.Add(CreatingNewGroup2)

    End Sub

    ''' <summary>
    ''' Chooses the action by the caption of the open group, not by the link. For example, with
    ''' "Sort (Z-A)" open, clicking the "Item Name" link sorts that column descending. A caption
    ''' matching none of the three does nothing.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        If NavBarControl1.ActiveGroup.Caption = "Group" Then
            ' Setting GroupIndex to 0 puts the clicked column at the first grouping level, ahead
            ' of any columns already grouped.
            GridView1.Columns(e.Link.Caption).GroupIndex = 0
        ElseIf NavBarControl1.ActiveGroup.Caption = "Sort (A-Z)" Then
            GridView1.Columns(e.Link.Caption).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        ElseIf NavBarControl1.ActiveGroup.Caption = "Sort (Z-A)" Then
            GridView1.Columns(e.Link.Caption).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        End If

    End Sub

    ''' <summary>
    ''' Creates a ribbon page category (caption and name from the first array, colour given) holding
    ''' one page (caption and name from the third array) on Startup.RibbonControl1. It fills the
    ''' page with command groups whose buttons are wired to this form's handlers and GridView1.
    ''' </summary>
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName() As String,
                               ByVal CategoryColor As Color, ByVal PageCaptionAndName() As String)

        GlobalModule.HideAllHeader()

        ' The third constructor argument makes the category visible when it is created.
        Dim NewCategory As RibbonPageCategory = New RibbonPageCategory(CategoryCaptionAndName(0), CategoryColor, True)
        With NewCategory
            .AutoStretchPageHeaders = True
            .Name = CategoryCaptionAndName(1)
        End With

        Dim NewPage As RibbonPage = New RibbonPage(PageCaptionAndName(0))
        NewPage.Name() = PageCaptionAndName(1)

        ' If the ribbon already has a category with the same Name, that category is removed first.
        ' Opening this form again therefore replaces the "Manage" category instead of adding a
        ' second copy.
        For Each ctr As RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory.Collection
            If ctr.Name = NewCategory.Name Then
                Startup.RibbonControl1.PageCategories.Remove(ctr)
                Startup.RibbonControl1.Pages.Remove(NewPage)
                Exit For
            End If
        Next

        Startup.RibbonControl1.SelectedPage = NewPage

        NewCategory.Pages.Add(NewPage)

        Dim GroupNew As RibbonPageGroup = New RibbonPageGroup("New") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        Dim NewItem As BarButtonItem = New BarButtonItem
        With NewItem
            ' Every bar item takes its Id from the ribbon's bar manager, so all items on the
            ' shared ribbon get distinct ids.
            .Id = Startup.RibbonControl1.Manager.GetNewItemId
            .Caption = "New Item"
            .LargeGlyph = New Bitmap("Images/Version_32x32.png")
        End With
        AddHandler NewItem.ItemClick, (AddressOf NewItem_ItemClick)
        GroupNew.ItemLinks.AddRange({NewItem})

        ' Only New and Delete are added to the page here. The remaining groups are added near the
        ' end, so the page order is New, Delete, Actions, Production, Refresh, Advance, Options.
        NewPage.Groups.Add(GroupNew)

        Dim GroupDelete As RibbonPageGroup = New RibbonPageGroup("Delete") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        Dim DeleteItem As BarButtonItem = New BarButtonItem
        With DeleteItem
            .Id = Startup.RibbonControl1.Manager.GetNewItemId
            .Caption = "Remove"
            .LargeGlyph = New Bitmap("Images/Delete_32x32.png")
        End With
        AddHandler DeleteItem.ItemClick, (AddressOf DeleteItem_ItemClick)
        GroupDelete.ItemLinks.AddRange({DeleteItem})
        NewPage.Groups.Add(GroupDelete)

        Dim GroupList As RibbonPageGroup = New RibbonPageGroup("Refresh") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        Dim ListItem As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With ListItem
            .Caption = "Refresh"
            .LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")
        End With
        AddHandler ListItem.ItemClick, (AddressOf ListItem_ItemClick)
        GroupList.ItemLinks.Add(ListItem)

        Dim GroupProduction As RibbonPageGroup = New RibbonPageGroup("Production") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        Dim ProductionItem As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With ProductionItem
            .Caption = "BarCode" & vbCrLf & "Sheet"
            .LargeGlyph = ImageCollection1.Images("barcode_32x32.png")
        End With

        AddHandler ProductionItem.ItemClick, (AddressOf ProductionItem_ItemClick)
        GroupProduction.ItemLinks.Add(ProductionItem)

        Dim GroupAction As RibbonPageGroup = New RibbonPageGroup("Actions") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        Dim ActionEdit As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With ActionEdit
            .Caption = "Edit"
            .LargeGlyph = New Bitmap("Images/Edit_32x32.png")
        End With
        AddHandler ActionEdit.ItemClick, (AddressOf ActionEdit_ItemClick)

        Dim GroupAdvance As RibbonPageGroup = New RibbonPageGroup("Advance") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        Dim BarSubItem23 As BarSubItem = New BarSubItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With BarSubItem23
            .LargeGlyph = New Bitmap("Images/Filter_32x32.png")
            .Caption = "Filter"
        End With
        ' Created against the ribbon's manager, which already gives the item an Id, so none is set
        ' here. AllowStubGlyph keeps menu text aligned when the item has no image.
        Dim SubFilterDate As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Date") With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True}
        BarSubItem23.AddItems({SubFilterDate})

        Dim FilterClear As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With FilterClear
            .Caption = "Clear"
            .Glyph = New Bitmap("Images/SlicerClearFilter.png")
        End With
        AddHandler FilterClear.ItemClick, (AddressOf FilterClear_ItemClick)

        Dim FilterRemoveGroup As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With FilterRemoveGroup
            .Caption = "Remove Group"
            .Glyph = New Bitmap("Images/FilterReapply.png")
        End With
        AddHandler FilterRemoveGroup.ItemClick, (AddressOf FilterRemoveGroup_ItemClick)

        Dim CustomFilter As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With CustomFilter
            .Caption = "Custom Filter"
            .Glyph = New Bitmap("Images/AdvancedFilterDialog.png")
        End With
        AddHandler CustomFilter.ItemClick, (AddressOf CustomFilter_ItemClick)
        GroupAdvance.ItemLinks.AddRange({BarSubItem23, FilterClear, FilterRemoveGroup, CustomFilter})

        Dim GroupOptions As RibbonPageGroup = New RibbonPageGroup("Options") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        ' Each option below is a check box shown inside the ribbon. Its EditValueChanged handler
        ' reads the BarEditItem's own EditValue and sets the grid property to the opposite. For
        ' example, the starting value False turns ShowFooter on at the first toggle.
        Dim OptionShowFooter As New BarEditItem
        OptionShowFooter.EditValue = False
        OptionShowFooter.EditWidth = 90
        OptionShowFooter.Id = Startup.RibbonControl1.Manager.GetNewItemId
        OptionShowFooter.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default, .Caption = "Show Footer", .AllowFocused = False}
        OptionShowFooter.Edit.Appearance.BackColor = Color.Transparent
        OptionShowFooter.Edit.AppearanceFocused.BackColor = Color.Transparent
        AddHandler OptionShowFooter.Edit.EditValueChanged, Sub()
                                                               If OptionShowFooter.EditValue = False Then
                                                                   GridView1.OptionsView.ShowFooter = True
                                                               Else
                                                                   GridView1.OptionsView.ShowFooter = False
                                                               End If
                                                           End Sub

        Dim OptionFixedGroupTop As New BarEditItem
        ' Starts at True, so the first toggle enables fixed group rows.
        OptionFixedGroupTop.EditValue = True
        OptionFixedGroupTop.EditWidth = 110
        OptionFixedGroupTop.Id = Startup.RibbonControl1.Manager.GetNewItemId
        OptionFixedGroupTop.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default, .Caption = "Fixed Group Top", .AllowFocused = False}
        OptionFixedGroupTop.Edit.Appearance.BackColor = Color.Transparent
        OptionFixedGroupTop.Edit.AppearanceFocused.BackColor = Color.Transparent
        AddHandler OptionFixedGroupTop.Edit.EditValueChanged, Sub()
                                                                  If OptionFixedGroupTop.EditValue = False Then
                                                                      GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.True
                                                                  Else
                                                                      GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.False
                                                                  End If
                                                              End Sub

        Dim OptionSmoothScrolling As New BarEditItem
        ' Starts at True, so the first toggle turns on pixel scrolling.
        OptionSmoothScrolling.EditValue = True
        OptionSmoothScrolling.EditWidth = 120
        OptionSmoothScrolling.Id = Startup.RibbonControl1.Manager.GetNewItemId
        OptionSmoothScrolling.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit() With {.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default, .Caption = "Smooth Scrolling", .AllowFocused = False}
        OptionSmoothScrolling.Edit.Appearance.BackColor = Color.Transparent
        OptionSmoothScrolling.Edit.AppearanceFocused.BackColor = Color.Transparent
        AddHandler OptionSmoothScrolling.Edit.EditValueChanged, Sub()
                                                                    If OptionSmoothScrolling.EditValue = False Then
                                                                        GridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.True
                                                                    Else
                                                                        GridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.False
                                                                    End If
                                                                End Sub

        GroupOptions.ItemLinks.AddRange({OptionShowFooter, OptionFixedGroupTop, OptionSmoothScrolling})

        ' This popup becomes the drop-down of the Report button further down. It holds Quick Print
        ' and an Export To submenu.
        Dim PopUp As New PopupMenu(Startup.RibbonControl1.Manager)
        Dim QuickPrint As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Quick Print") With {.Id = Startup.RibbonControl1.Manager.GetNewItemId}
        With QuickPrint
            .Glyph = New Bitmap("Images/PrintListRange (2).png")
        End With
        AddHandler QuickPrint.ItemClick, Sub()
                                             GridView1.Print()
                                         End Sub
        PopUp.ItemLinks.Add(QuickPrint)

        Dim ExportToItems As BarSubItem = New BarSubItem(Startup.RibbonControl1.Manager, "Export To")
        With ExportToItems
            .Glyph = New Bitmap("Images/SaveHollow.png")
        End With
        Dim ExportToPDF As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "PDF") With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True, .Id = Startup.RibbonControl1.Manager.GetNewItemId}
        AddHandler ExportToPDF.ItemClick, Sub()
                                              Try
                                                  ' The file name is the current local time as
                                                  ' "yyyy-MM-dd HH-mm-ss", with hyphens instead of
                                                  ' colons in the time part, and the extension is
                                                  ' passed in. Any exception from SaveFile or from the
                                                  ' export is caught and dropped, so nothing is shown.
                                                  GridView1.ExportToPdf(GlobalModule.SaveFile(".PDF", Now.ToString("yyyy-MM-dd HH-mm-ss")))
                                              Catch ex As Exception

                                              End Try
                                          End Sub

        Dim ExportToCSV As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "CSV") With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True, .Id = Startup.RibbonControl1.Manager.GetNewItemId}


        AddHandler ExportToCSV.ItemClick, Sub()
                                              Try
                                                  ' Same pattern as the PDF export: a timestamped name
                                                  ' with the .CSV extension, and errors are swallowed.
                                                  GridView1.ExportToCsv(GlobalModule.SaveFile(".CSV", Now.ToString("yyyy-MM-dd HH-mm-ss")))
                                              Catch ex As Exception

                                              End Try
                                          End Sub

        Dim ExportToHTML As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "WebPage") With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True, .Id = Startup.RibbonControl1.Manager.GetNewItemId}


        AddHandler ExportToHTML.ItemClick, Sub()
                                               Try
                                                   ' Same timestamped naming with .HTML; a failure
                                                   ' leaves no message.
                                                   GridView1.ExportToHtml(GlobalModule.SaveFile(".HTML", Now.ToString("yyyy-MM-dd HH-mm-ss")))
                                               Catch ex As Exception

                                               End Try
                                           End Sub

        Dim ExportToTEXT As BarButtonItem = New BarButtonItem(Startup.RibbonControl1.Manager, "Text") With {.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True, .Id = Startup.RibbonControl1.Manager.GetNewItemId}


        AddHandler ExportToTEXT.ItemClick, Sub()
                                               Try
                                                   ' Same timestamped naming with .TXT; a failure
                                                   ' leaves no message.
                                                   GridView1.ExportToText(GlobalModule.SaveFile(".TXT", Now.ToString("yyyy-MM-dd HH-mm-ss")))
                                               Catch ex As Exception

                                               End Try
                                           End Sub
        ExportToItems.AddItems({ExportToPDF, ExportToCSV, ExportToHTML, ExportToTEXT})
        PopUp.ItemLinks.Add(ExportToItems)

        Dim ReportItems As New BarButtonItem
        With ReportItems
            .Id = Startup.RibbonControl1.Manager.GetNewItemId
            .Caption = "Report"
            .LargeGlyph = New Bitmap("Images/CreateReportInDesignView.png")
            ' A DropDown button whose ActAsDropDown is False splits into two parts: the main part
            ' raises ItemClick (print preview), and the arrow opens the PopUp menu.
            .ButtonStyle = BarButtonStyle.DropDown
            .ActAsDropDown = False
            .DropDownControl = PopUp
        End With
        AddHandler ReportItems.ItemClick, Sub()
                                              GridView1.ShowPrintPreview()
                                          End Sub
        GroupAction.ItemLinks.AddRange({ActionEdit, ReportItems})

        NewPage.Groups.Add(GroupAction)
        NewPage.Groups.Add(GroupProduction)
        NewPage.Groups.Add(GroupList)
        NewPage.Groups.Add(GroupAdvance)
        NewPage.Groups.Add(GroupOptions)
        ' The category is added to the ribbon only after every group is in place on its page.
        Startup.RibbonControl1.PageCategories.Add(NewCategory)

    End Sub

    ''' <summary>
    ''' Task.Run only hands the work to Me.Invoke, so the connection setup and Fill run on the UI
    ''' thread. refresh itself returns before the fill finishes, and callers that refresh right
    ''' after a change do not wait for the new data.
    ''' </summary>
    Sub refresh()
        Dim mythread2 As Task = Task.Run(Sub()
                                             Me.Invoke(Sub()
                                                           ' Adds the XPO provider prefix to the connection
                                                           ' string kept in My.Settings.
                                                           SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
                                                           ' The first query's first parameter gets the current
                                                           ' company code, so only that company's items are
                                                           ' loaded.
                                                           SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
                                                           SqlDataSource1.Fill()
                                                       End Sub)
                                         End Sub)
    End Sub

    ''' <summary>
    ''' Order matters: the ribbon page is built first, then a data reload is queued, then grid
    ''' styling is applied, then the nav bar is filled from the grid's columns, and the animation is
    ''' stopped last.
    ''' </summary>
    Private Sub frmManageItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        ' The category is named "ctritemmanage"; CreateOwnPage uses this name to find and remove
        ' an older copy.
        CreateOwnPage({"Manage", "ctritemmanage"}, Color.FromArgb(203, 228, 86), {"Items", "pageitems"})
        refresh()
        GlobalModule.GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        GlobalModule.OfficeBarPicking(OfficeNavigationBar1)
        ApplyingNavBars()

        GlobalModule.StopAnimation()
    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        ' Only "Item Name" cells get an icon. The image path is "Images/" plus the first character
        ' of that row's Type value plus ".png"; for example, type "Service" loads "Images/S.png".
        ' A null value, an empty type or a missing file raises an exception that is caught, and
        ' the cell is drawn without an icon.
        If e.Column.FieldName = "Item Name" Then
            Dim cellInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo = TryCast(e.Cell, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridCellInfo)
            Try
                TryCast(cellInfo.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo).ContextImage = New Bitmap("Images/" + GridView1.GetRowCellValue(e.RowHandle, colType).ToString.Substring(0, 1) + ".png")
            Catch ex As Exception

            Finally

            End Try

        End If
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Switches the grid between the tile view and the table view inside a transition animation,
    ''' and groups the new view by "Group Name". StartTransition must come before the view change
    ''' and EndTransition after it so the change is animated.
    ''' </summary>
    Private Sub OfficeNavigationBar1_ItemClick(sender As Object, e As NavigationBarItemEventArgs) Handles OfficeNavigationBar1.ItemClick
        TransitionManager1.StartTransition(Me)
        If e.Item.Text = "Tile" Then
            GridControl1.MainView = TileView1
            TileView1.Columns("Group Name").GroupIndex = 0
        Else
            GridControl1.MainView = GridView1
            GridView1.Columns("Group Name").GroupIndex = 0
        End If
        TransitionManager1.EndTransition()
    End Sub

    Private Sub OfficeNavigationBar1_Click(sender As Object, e As EventArgs) Handles OfficeNavigationBar1.Click
    End Sub

    ''' <summary>
    ''' Replaces the chart's first series with three points taken from the newly focused row:
    ''' selling price, purchase price and hidden cost. If there is no focused row or no series, the
    ''' exception is swallowed and the chart keeps whatever state it reached.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Try
            ChartControl1.Series(0).Points.Clear()

            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Selling Price", {GetRowValue(GridView1, colSellingPrice)}))
            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Purchase Price", {GetRowValue(GridView1, colPurchasePrice)}))
            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Hidden Cost", {GetRowValue(GridView1, colCost)}))
        Catch ex As Exception

        Finally

        End Try

    End Sub
    Private Sub NewItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Opens the item form in new-row mode, then queues a reload of the grid.
        GlobalModule.Child(New Add_New_Item(Mode.NewRow, -1), False)
        refresh()
    End Sub
    Private Sub DeleteItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Runs only when a row is selected and the user confirms the question.
        If CheckRow(GridView1) Then
            If Question("Are you sure to delete this record?") = True Then
                ' The id is read before DeleteSelectedRows runs, because after the delete the
                ' focused row, and so GetRowValue, points to a different record. Val turns the
                ' cell value into a number for the LINQ comparison.
                Dim id = Val(GetRowValue(GridView1, colid))
                GridView1.DeleteSelectedRows()
                ' The row is removed from the database through the LINQ data context, separate
                ' from the grid removal above. The alert and the refresh come after SubmitChanges.
                Using wd As NewsDBMLDataContext = New NewsDBMLDataContext
                    Dim item = (From i In wd.Itemslinqtables Where i.id = id Select i).FirstOrDefault
                    wd.Itemslinqtables.DeleteOnSubmit(item)
                    wd.SubmitChanges()
                End Using
                alert(Me.FindForm, "Row Deleted", "We have succesfully deleted the row just you clicked")
                refresh()
            End If
        End If
    End Sub
    Private Sub ListItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        refresh()
    End Sub
    Private Sub ProductionItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' A barcode sheet is made only when a row is selected and its GridColumn3 value is neither
        ' "0" nor empty; otherwise the user sees a message.
        If CheckRow(GridView1) And Not GetRowValue(GridView1, GridColumn3).ToString = "0" And Not GetRowValue(GridView1, GridColumn3).ToString = "" Then
            ' The focused row's id is put in EditRecordID before the barcode form is created, and
            ' the form also receives the row's item name and GridColumn3 value.
            EditRecordID = GetRowValue(GridView1, colid)
            GlobalModule.Child(New frmBarCode_Generator(GetRowValue(GridView1, colItemName), GetRowValue(GridView1, GridColumn3)), False)
        Else
            GlobalModule.Msg("May be you've not filled barcode number in selected item")
        End If

    End Sub

    Private Sub ActionEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If CheckRow(GridView1) Then
            ' EditRecordID has to hold the focused row's id before Add_New_Item is built in
            ' EditRow mode. Only the mode differs from the new-item call, and the -1 argument is
            ' the same.
            EditRecordID = GetRowValue(GridView1, colid)
            GlobalModule.Child(New Add_New_Item(Mode.EditRow, -1), False)
            refresh()
        End If
    End Sub

    Private Sub FilterClear_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' An empty filter string removes every filter on the grid.
        GridView1.ActiveFilterString = ""
    End Sub

    Private Sub FilterRemoveGroup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' A GroupIndex of -1 ungroups a column; doing this for every column leaves the grid
        ' ungrouped, including the "Group Name" grouping the view switch sets.
        For Each GridColumn As GridColumn In GridView1.Columns
            GridColumn.GroupIndex = -1
        Next
    End Sub

    Private Sub CustomFilter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Opens the grid's filter editor with Item Name as the column it starts on.
        GridView1.ShowFilterEditor(colItemName)
    End Sub

End Class
