''' <summary>
''' Lists the current company's purchase invoices in GridView1 and, on each change of focus, refills
''' SqlDataSource2 with the focused invoice's id. On load it styles both grids and adds a Purchase
''' page of commands under an Invoice category on Startup's ribbon. It then fills the list and
''' builds nav bar groups from the list's columns. The New, Edit and Remove commands open
''' New_Purchase_Invoice through Child in a Mode, with EditRecordID taken from the focused row for
''' Edit and Remove, and then refill the list.
''' </summary>
Public Class frm_Purchase_Invoice
    ''' <summary>
    ''' Adds one nav bar item per GridView1 column, captioned with its field name. Each item is
    ''' linked into all three groups, so one item shows under Group, Sort (A-Z) and Sort (Z-A). No
    ''' click handlers are attached here. The columns must already exist, which is why Load calls
    ''' this after the grids are set up.
    ''' </summary>
    Private Sub ApplyingNavBars()
        Dim CgrpGroup As New DevExpress.XtraNavBar.NavBarGroup()
        CgrpGroup.Caption = "Group"
        CgrpGroup.LargeImage = Me.ImageCollection1.Images("GroupLevel.png")
        Dim CgrpSortAZ As New DevExpress.XtraNavBar.NavBarGroup()
        CgrpSortAZ.Caption = "Sort (A-Z)"
        CgrpSortAZ.LargeImage = Me.ImageCollection1.Images("SortUp.png")
        Dim CgrpSortZA As New DevExpress.XtraNavBar.NavBarGroup()
        CgrpSortZA.Caption = "Sort (Z-A)"
        CgrpSortZA.LargeImage = Me.ImageCollection1.Images("SortDown.png")

        For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.GridView1.Columns
            Dim CgrpLink As DevExpress.XtraNavBar.NavBarItem = Me.NavBarControl1.Items.Add()
            CgrpLink.Caption = col.FieldName
            ' The type is compared by its name string, so only a column whose type is exactly
            ' System.DateTime gets the clock icon.
            If col.ColumnType.ToString = "System.DateTime" Then
                CgrpLink.SmallImage = Me.ImageCollection1.Images("Time_16x16.png")
            End If

            ' ToLower makes the match case-insensitive, so "ID" and "Company Code" also fall in
            ' the empty case. Their items are still added to NavBarControl1.Items but are linked
            ' into no group.
            Select Case col.FieldName.ToLower
                Case "id", "company code"
                Case Else
                    CgrpSortAZ.ItemLinks.Add(CgrpLink)
                    CgrpSortZA.ItemLinks.Add(CgrpLink)
                    CgrpGroup.ItemLinks.Add(CgrpLink)
            End Select
        Next

        Me.NavBarControl1.Groups.Add(CgrpGroup)
        Me.NavBarControl1.Groups.Add(CgrpSortAZ)
        Me.NavBarControl1.Groups.Add(CgrpSortZA)
    End Sub
    ''' <summary>
    ''' The connection string is rebuilt on every call by prefixing the XPO provider to the settings
    ''' string. The first parameter of the first query is then set to the current company code, so
    ''' Fill reloads only that company's invoices.
    ''' </summary>
    Public Sub refresh()
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource1.Queries(0).Parameters(0).Value = GlobalModule._CompanyCode
        SqlDataSource1.Fill()
    End Sub
    Public Sub NewRecord()
        ' EditRecordID is not set here, unlike Edit and Remove. The New button reaches this method
        ' through itemPrint_ItemClick, which refills the list once more afterwards.
        Child(New New_Purchase_Invoice(Mode.NewRow), True)
        refresh()
    End Sub
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName() As String, ByVal CategoryColor As Color,
                                 ByVal PageCaptionAndName() As String)
        ' HideAllHeader runs before the new page is built and selected.
        HideAllHeader()
        ' The ribbon is Startup's on the UI thread (a default form instance is per thread), as
        ' the sibling screens reach it through Invoke.
        Me.Invoke(Sub()
                        ' The groups are built inside the Invoke, so their items are created on
                        ' the UI thread against Startup's bar manager.
                        Dim Groups = PageGroups()
                        With Startup.RibbonControl1
                            ' Categories are matched on Tag against element 1 of the pair; element
                            ' 0 is only the displayed text. For example, {"Invoice",
                            ' "ctrinvpurchase"} finds a category tagged "ctrinvpurchase".
                            Dim CategoryReference = (From Categories As DevExpress.XtraBars.Ribbon.RibbonPageCategory In .PageCategories
                                                           Where Categories.Tag = CategoryCaptionAndName(1)).FirstOrDefault
                            'Check category is exist in ribbon?
                            If IsNothing(CategoryReference) Then
                                ' With no match, a category is built with the given colour, and
                                ' the page is selected before the category is added to the ribbon.
                                Dim NewCategory As New DevExpress.XtraBars.Ribbon.RibbonPageCategory With {
                                    .Color = CategoryColor,
                                    .Tag = CategoryCaptionAndName(1),
                                    .Text = CategoryCaptionAndName(0)
                                }
                                Dim NewPage As New DevExpress.XtraBars.Ribbon.RibbonPage With {
                                        .Tag = PageCaptionAndName(1),
                                        .Text = PageCaptionAndName(0)
                                    }
                                NewPage.Groups.AddRange(Groups)
                                NewCategory.Pages.Add(NewPage)
                                .SelectedPage = NewPage
                                .PageCategories.Add(NewCategory)
                            Else
                                ' Pages are not looked up by tag, so each call adds a fresh page
                                ' to the found category even if one with the same tag exists. The
                                ' category is then added to PageCategories again.
                                Dim NewPage As New DevExpress.XtraBars.Ribbon.RibbonPage With {
                                        .Tag = PageCaptionAndName(1),
                                        .Text = PageCaptionAndName(0)
                                    }
                                NewPage.Groups.AddRange(Groups)
                                CategoryReference.Pages.Add(NewPage)
                                .PageCategories.Add(CategoryReference)
                                .SelectedPage = NewPage
                            End If
                        End With
                        End Sub)
    End Sub
    ''' <summary>
    ''' The commands of the purchase page: a new invoice, the focused invoice removed or edited,
    ''' the list previewed, printed or exported, and the list refreshed, ungrouped, unsorted or
    ''' unfiltered.
    ''' </summary>
    Private Function PageGroups() As DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        ' Every button takes its Id from this manager's GetNewItemId, which keeps ids distinct
        ' among the ribbon's items.
        Dim Manager = Startup.RibbonControl1.Manager
        Dim btnNew As New DevExpress.XtraBars.BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "New", .LargeGlyph = New Bitmap("Images/Add_32x32.png")}
        ' New goes through itemPrint_ItemClick, which calls NewRecord and then refresh.
        AddHandler btnNew.ItemClick, AddressOf itemPrint_ItemClick
        ' Edit and Remove open the focused invoice in their mode (DeleteRow asks, posts back and removes it).
        Dim OpenFocused = Sub(action As Mode)
                              ' Nothing opens unless CheckRow accepts GridView1. EditRecordID is
                              ' assigned from the focused row's colid before the child form is
                              ' constructed.
                              If CheckRow(GridView1) Then
                                  EditRecordID = GetRowValue(GridView1, colid)
                                  Child(New New_Purchase_Invoice(action), True)
                                  refresh()
                              End If
                          End Sub
        Dim btnRemove As New DevExpress.XtraBars.BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Remove", .LargeGlyph = New Bitmap("Images/Delete_32x32.png")}
        AddHandler btnRemove.ItemClick, Sub() OpenFocused(Mode.DeleteRow)
        Dim btnEdit As New DevExpress.XtraBars.BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Edit", .LargeGlyph = New Bitmap("Images/Edit_32x32.png")}
        AddHandler btnEdit.ItemClick, Sub() OpenFocused(Mode.EditRow)
        ' The body previews the list; the arrow opens Quick Print and the PDF export.
        Dim btnReport As New DevExpress.XtraBars.BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Report", .LargeGlyph = New Bitmap("Images/CreateReportInDesignView.png"),
            .ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown, .ActAsDropDown = False}
        AddHandler btnReport.ItemClick, Sub() GridView1.ShowPrintPreview()
        Dim btnQuickPrint As New DevExpress.XtraBars.BarButtonItem(Manager, "Quick Print") With {.Id = Manager.GetNewItemId, .Glyph = New Bitmap("Images/PrintListRange (2).png")}
        AddHandler btnQuickPrint.ItemClick, Sub() GridView1.Print()
        ' Export To is a submenu holding only the PDF item. It sits with Quick Print in the popup
        ' that btnReport uses as its dropdown.
        Dim btnExport As New DevExpress.XtraBars.BarSubItem(Manager, "Export To") With {.Glyph = New Bitmap("Images/SaveHollow.png")}
        Dim btnPdf As New DevExpress.XtraBars.BarButtonItem(Manager, "PDF") With {.Id = Manager.GetNewItemId, .AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True}
        AddHandler btnPdf.ItemClick, Sub()
                                         ' An empty path from SaveFile skips the export.
                                         Dim file = SaveFile(".PDF", "Purchase Invoices")
                                         If file <> "" Then GridView1.ExportToPdf(file)
                                     End Sub
        btnExport.AddItems(New DevExpress.XtraBars.BarItem() {btnPdf})
        Dim popup As New DevExpress.XtraBars.PopupMenu(Manager)
        popup.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {btnQuickPrint, btnExport})
        btnReport.DropDownControl = popup
        Dim btnRefresh As New DevExpress.XtraBars.BarButtonItem With {.Id = Manager.GetNewItemId, .Caption = "Refresh", .LargeGlyph = New Bitmap("Images/RefreshMeetingDetails.png")}
        ' refresh takes no parameters, so it is hooked to ItemClick through Visual Basic's relaxed
        ' delegate conversion.
        AddHandler btnRefresh.ItemClick, AddressOf refresh
        Dim btnClearGroup As New DevExpress.XtraBars.BarButtonItem(Manager, "Clear Group") With {.Id = Manager.GetNewItemId, .Glyph = ImageCollection1.Images("GroupItems.png")}
        AddHandler btnClearGroup.ItemClick, Sub() GridView1.ClearGrouping()
        Dim btnClearSort As New DevExpress.XtraBars.BarButtonItem(Manager, "Clear Sort") With {.Id = Manager.GetNewItemId, .Glyph = ImageCollection1.Images("SortRemoveAllSorts.png")}
        AddHandler btnClearSort.ItemClick, Sub() GridView1.ClearSorting()
        Dim btnClearFilter As New DevExpress.XtraBars.BarButtonItem(Manager, "Clear Filter") With {.Id = Manager.GetNewItemId, .Glyph = ImageCollection1.Images("FilterClear.png")}
        AddHandler btnClearFilter.ItemClick, Sub() GridView1.ClearColumnsFilter()
        Dim GroupNew As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("New") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupNew.ItemLinks.Add(btnNew)
        Dim GroupDelete As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Delete") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupDelete.ItemLinks.Add(btnRemove)
        Dim GroupAction As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Action") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupAction.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {btnEdit, btnReport})
        Dim GroupRefresh As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Refresh") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupRefresh.ItemLinks.Add(btnRefresh)
        Dim GroupAdditional As New DevExpress.XtraBars.Ribbon.RibbonPageGroup("Additional") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        GroupAdditional.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {btnClearGroup, btnClearSort, btnClearFilter})
        ' The groups appear on the page in this array's order.
        Return {GroupNew, GroupDelete, GroupAction, GroupRefresh, GroupAdditional}
    End Function
    Private Sub frm_Purchase_Invoice_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' GridView1 is styled before the page is created. The nav bars are built from its columns
        ' only after the first refresh.
        GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        CreateOwnPage({"Invoice", "ctrinvpurchase"}, Color.FromArgb(216, 110, 142), {"Purchase", "pagesforpurchase"})
        GridMajorProperty(GridView2, True, GridDesign.SimpleWithHeader, True)
        refresh()

        ApplyingNavBars()
        ' StopAnimation runs last, once the page, data and nav bars are in place.
        StopAnimation()
    End Sub
    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Any exception from reading the focused id or from filling is swallowed. SqlDataSource2
        ' then keeps whatever it last held.
        Try
            Me.SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
            ' The focused invoice's id is passed as a string to the first parameter of the detail
            ' query.
            Me.SqlDataSource2.Queries(0).Parameters(0).Value = GetRowValue(GridView1, colid).ToString
            Me.SqlDataSource2.Fill()
        Catch ex As Exception
        Finally
        End Try
    End Sub
    Private Sub GridView1_RowCellClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
    End Sub
    Private Sub itemPrint_ItemClick()
        NewRecord()
        refresh()
    End Sub
    Private Sub GridControl2_Click(sender As Object, e As EventArgs) Handles GridControl2.Click

    End Sub
End Class
