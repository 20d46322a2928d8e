Public Class frm_Purchase_Invoice
    Private Sub ApplyingNavBars()
        Dim CgrpGroup As DevExpress.XtraNavBar.NavBarGroup = Me.NavBarControl1.Groups.Add()
        CgrpGroup.Caption = "Group"
        CgrpGroup.LargeImage = Me.ImageCollection1.Images("GroupLevel.png")
        Dim CgrpSortAZ As DevExpress.XtraNavBar.NavBarGroup = Me.NavBarControl1.Groups.Add()
        CgrpSortAZ.Caption = "Sort (A-Z)"
        CgrpSortAZ.LargeImage = Me.ImageCollection1.Images("SortUp.png")
        Dim CgrpSortZA As DevExpress.XtraNavBar.NavBarGroup = Me.NavBarControl1.Groups.Add()
        CgrpSortZA.Caption = "Sort (Z-A)"
        CgrpSortZA.LargeImage = Me.ImageCollection1.Images("SortDown.png")

        ' Each GridView1 column gets one nav item, and the same item is linked into all three
        ' groups.
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.GridView1.Columns
            Dim CgrpLink As DevExpress.XtraNavBar.NavBarItem = Me.NavBarControl1.Items.Add()
            CgrpLink.Caption = col.FieldName
            ' The column type is compared by its full name, and date columns get the clock icon.
            If col.ColumnType.ToString = "System.DateTime" Then
                CgrpLink.SmallImage = Me.ImageCollection1.Images("Time_16x16.png")
            End If

            Select Case col.FieldName.ToLower
                Case "id", "Company Code"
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
    Public Sub refresh()
        ' DevExpress data access needs the XpoProvider key to choose the SQL Server provider. It
        ' is set again before every Fill.
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        ' Parameter1 is the integer company filter on Purchase Invoice, so only the current
        ' company's invoices load.
        SqlDataSource1.Queries(0).Parameters(0).Value = GlobalModule._CompanyCode
        SqlDataSource1.Fill()
    End Sub
    Public Sub NewRecord()
        ' The list is reloaded after Child returns, so it picks up any new invoice.
        Child(New New_Purchase_Invoice(Mode.NewRow), True)
        refresh()
    End Sub
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName() As String, ByVal CategoryColor As Color,
                                 ByVal PageCaptionAndName() As String)
        HideAllHeader()
        Dim doOk = Task.Run(
                    Sub()
                        With Startup.RibbonControl1
                            ' Categories are matched by Tag against element 1, the name, not the
                            ' caption in element 0. Both arrays need at least two elements.
                            Dim CategoryReference = (From Categories As DevExpress.XtraBars.Ribbon.RibbonPageCategory In .PageCategories
                                                           Where Categories.Tag = CategoryCaptionAndName(1)).FirstOrDefault
                            'Check category is exist in ribbon?
                            If IsNothing(CategoryReference) Then
                                Dim NewCategory As New DevExpress.XtraBars.Ribbon.RibbonPageCategory With {
                                    .Color = CategoryColor,
                                    .Tag = CategoryCaptionAndName(1),
                                    .Text = CategoryCaptionAndName(0)
                                }
                                Dim NewPage As New DevExpress.XtraBars.Ribbon.RibbonPage With {
                                        .Tag = PageCaptionAndName(1),
                                        .Text = PageCaptionAndName(0)
                                    }
                                NewCategory.Pages.Add(NewPage)
                                .SelectedPage = NewPage
                                .PageCategories.Add(NewCategory)
                            Else
                                Dim NewPage As New DevExpress.XtraBars.Ribbon.RibbonPage With {
                                        .Tag = PageCaptionAndName(1),
                                        .Text = PageCaptionAndName(0)
                                    }
                                CategoryReference.Pages.Add(NewPage)
                                .PageCategories.Add(CategoryReference)
                                .SelectedPage = NewPage
                            End If
                        End With
                    End Sub)
    End Sub
    Private Sub Sale_Invoice_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        CreateOwnPage({"Invoice", "ctrinvpurchase"}, Color.FromArgb(216, 110, 142), {"Purchase", "pagesforpurchase"})
        GridMajorProperty(GridView2, True, GridDesign.SimpleWithHeader, True)
        refresh()

        ApplyingNavBars()
        StopAnimation()
    End Sub
    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Any failure here, such as no focused row, is swallowed and the item grid keeps whatever
        ' it last showed.
        Try
            Me.SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
            ' The item query filters with StartsWith on the Invoice Code column and its parameter
            ' is typed String, so the integer id is converted with ToString.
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
