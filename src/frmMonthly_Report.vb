' Shows one company's sales and purchase invoices for the year picked on the bottom bar, each in
' its own grid with a pie chart of IGST, CGST, SGST and CESS totals. A year click runs
' FillSqlDataSource, which reloads both data sources. A month link sets XMonth and filters both
' grids on their Months column. Both pies are rebuilt from the grids' footer summaries through
' GetTotal. On load the form adds a "Tax Return" ribbon category, and its buttons open GSTR forms
' for XMonth and the selected year.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.ToolTips
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Ribbon
Public Class frmMonthly_Report
    ''' <summary>
    ''' Runs on load and on every year click. It reads the selected bottom-bar item's text, so an
    ''' item must be selected before it is called.
    ''' </summary>
    Private Sub FillSqlDataSource()
        ' The connection string is set on each call before Fill. Both sources use the XPO provider
        ' prefix plus the same stored connection string.
        saleinvoicesource.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        purchaseinvoicesource.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString

        ' Parameter order in each source's first query is 0 for the company code and 1 for the
        ' year as text, such as "2021".
        saleinvoicesource.Queries(0).Parameters(0).Value = _CompanyCode
        saleinvoicesource.Queries(0).Parameters(1).Value = OfficeNavigationBar1.SelectedItem.Text
        saleinvoicesource.Fill()

        purchaseinvoicesource.Queries(0).Parameters(0).Value = _CompanyCode
        purchaseinvoicesource.Queries(0).Parameters(1).Value = OfficeNavigationBar1.SelectedItem.Text
        ' Both sources are filled in turn. After a fill the grids' row counts change and the pies
        ' are drawn again.
        purchaseinvoicesource.Fill()
    End Sub
    ''' <summary>
    ''' Builds the "Tax Return" ribbon category with one page of GSTR actions. Index 0 of each array
    ''' is the caption and index 1 the name. The work runs on the UI thread through Invoke, as the
    ''' calls touch the live ribbon.
    ''' </summary>
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName() As String, ByVal CategoryColor As Color, ByVal PageCaptionAndName() As String)
        HideAllHeader()
        Invoke(Sub()
                              Dim newCategory As New RibbonPageCategory(CategoryCaptionAndName(0), CategoryColor, True)
                              newCategory.AutoStretchPageHeaders = True
                              newCategory.Name = CategoryCaptionAndName(1)
                              Dim newPage As New RibbonPage(PageCaptionAndName(0))
                              newPage.Name = PageCaptionAndName(1)

                              ' A category with the same name may already be on the ribbon, for
                              ' example when the form is opened a second time. It is removed so
                              ' only one "Tax Return" category stays, and Exit For ends the loop
                              ' right after the first match, once the collection has changed.
                              For Each i As RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory.Collection
                                  If i.Name = newCategory.Name Then
                                      Startup.RibbonControl1.PageCategories.Remove(i)
                                      Startup.RibbonControl1.Pages.Remove(newPage)
                                      Exit For
                                  End If
                              Next

                              newCategory.Pages.Add(newPage)

                              Dim PrintSummary As New DevExpress.XtraBars.BarButtonItem
                              ' Each item takes a new ID from the ribbon's bar manager so it
                              ' cannot clash with items already on the ribbon.
                              PrintSummary.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              PrintSummary.Caption = "Summary"
                              PrintSummary.LargeGlyph = ImageCollection1.Images("AutoSummarize.png")
                              AddHandler PrintSummary.ItemClick, Sub()
                                                                     ' The month picked in the Months bar and the year
                                                                     ' picked on the bottom bar.
                                                                     Child(New frmGSTR_1_Summary(XMonth, CInt(OfficeNavigationBar1.SelectedItem.Text)), False)
                                                                 End Sub
                              Dim PrintExcel As New DevExpress.XtraBars.BarButtonItem
                              PrintExcel.RibbonStyle = RibbonItemStyles.SmallWithText
                              PrintExcel.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              PrintExcel.Caption = "Excel"
                              PrintExcel.Glyph = ImageCollection1.Images("ExportExcel.png")
                              AddHandler PrintExcel.ItemClick, Sub()
                                                                   ' Excel and CSV open the same form in "Excel" mode.
                                                                   ' Only the shared EditRecordInvoiceID value tells
                                                                   ' them apart: "" means Excel here, and "csv" is set
                                                                   ' by the CSV button.
                                                                   EditRecordInvoiceID = ""
                                                                   Child(New frmGSTR_1_Json(XMonth, CInt(OfficeNavigationBar1.SelectedItem.Text), "Excel"), False)
                                                               End Sub

                              Dim PrintCSV As New DevExpress.XtraBars.BarButtonItem
                              PrintCSV.RibbonStyle = RibbonItemStyles.SmallWithText
                              PrintCSV.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              PrintCSV.Caption = "CSV"
                              PrintCSV.Glyph = ImageCollection1.Images("FormExportToExcel.png")
                              AddHandler PrintCSV.ItemClick, Sub()
                                                                 EditRecordInvoiceID = "csv"
                                                                 Child(New frmGSTR_1_Json(XMonth, CInt(OfficeNavigationBar1.SelectedItem.Text), "Excel"), False)
                                                             End Sub

                              Dim PrintJSON As New DevExpress.XtraBars.BarButtonItem
                              PrintJSON.RibbonStyle = RibbonItemStyles.SmallWithText
                              PrintJSON.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              PrintJSON.Caption = "Json"
                              PrintJSON.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True

                              AddHandler PrintJSON.ItemClick, Sub()
                                                                  Dim openForm As New frmTurnOver
                                                                  ' The JSON form opens only if the turnover form
                                                                  ' returns Yes. Any other result ends the click with
                                                                  ' nothing more shown.
                                                                  If Child(openForm, False) = DialogResult.Yes Then
                                                                      Child(New frmGSTR_1_Json(XMonth, CInt(OfficeNavigationBar1.SelectedItem.Text), "Json"), False)
                                                                  End If
                                                              End Sub

                              Dim RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup("GSTR-1")
                              RibbonPageGroup1.ShowCaptionButton = False
                              RibbonPageGroup1.AllowTextClipping = False
                              RibbonPageGroup1.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {PrintSummary, PrintExcel, PrintCSV, PrintJSON})


                              ''2nd group
                              Dim btnCrossCheck As New DevExpress.XtraBars.BarButtonItem
                              btnCrossCheck.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              ' Both GSTR-2 buttons are created disabled and have no click
                              ' handlers, so they show in the group but do nothing.
                              btnCrossCheck.Enabled = False
                              btnCrossCheck.Caption = "Cross" & vbNewLine & "Check"
                              btnCrossCheck.LargeGlyph = ImageCollection1.Images("CrossReferenceInsert.png")

                              Dim btnSummary2 As New DevExpress.XtraBars.BarButtonItem
                              btnSummary2.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              btnSummary2.Enabled = False
                              btnSummary2.Caption = "Summary"
                              btnSummary2.LargeGlyph = ImageCollection1.Images("SubformMenu.png")

                              Dim pgGSTR_2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup("GSTR-2")
                              pgGSTR_2.ShowCaptionButton = False
                              pgGSTR_2.AllowTextClipping = False
                              pgGSTR_2.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {btnCrossCheck, btnSummary2})


                              '3rd group
                              Dim GSTR_3_B As New DevExpress.XtraBars.BarButtonItem
                              ' Opens the 3B form with the same month and year as the GSTR-1
                              ' buttons, with no extra step or flag.
                              GSTR_3_B.Id = Startup.RibbonControl1.Manager.GetNewItemId()
                              GSTR_3_B.Caption = "B"
                              GSTR_3_B.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.True
                              AddHandler GSTR_3_B.ItemClick, Sub()
                                                                 Child(New frmGSTR_3_B(XMonth, CInt(OfficeNavigationBar1.SelectedItem.Text)), False)
                                                             End Sub

                              Dim pgGSTR_3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup("GSTR-3")
                              pgGSTR_3.ShowCaptionButton = False
                              pgGSTR_3.AllowTextClipping = False
                              pgGSTR_3.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {GSTR_3_B})

                              newPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {RibbonPageGroup1, pgGSTR_2, pgGSTR_3})

                              ' The category is added to the ribbon, and its page selected, only
                              ' after all three groups are on the page, so the page appears
                              ' complete.
                              Invoke(Sub()
                                         Startup.RibbonControl1.PageCategories.Add(newCategory)
                                         Startup.RibbonControl1.SelectedPage = newPage
                                     End Sub)

                          End Sub)

    End Sub

    ''' <summary>
    ''' Looks the column up again by its field name and returns its first footer summary's value. No
    ''' return type is declared, so the result is an Object. Any exception, such as a missing column
    ''' or a column with no summary, gives 0, so that pie slice shows 0 instead of raising an error.
    ''' </summary>
    Public Function GetTotal(ByVal gridviewis As GridView, ByVal col As GridColumn)
        Try
            Return gridviewis.Columns(col.FieldName).Summary(0).SummaryValue
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' This runs after every Fill and every month filter. The footer sums count only the rows left
    ''' visible, so the pie follows the chosen month.
    ''' </summary>
    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        Try
            Try
                ' The points are cleared first so each redraw holds exactly four points: IGST,
                ' CGST, SGST, CESS. Without this, points from earlier months would pile up.
                ChartControl1.Series(0).Points.Clear()
                ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("IGST", {GetTotal(GridView1, colIGST)}))
                ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("CGST", {GetTotal(GridView1, colCGST)}))
                ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("SGST", {GetTotal(GridView1, colSGST)}))
                ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("CESS", {GetTotal(GridView1, colCESS)}))
            Catch ex As Exception
                ' Errors are shown to the user and not rethrown, so a failed redraw leaves the
                ' grid working.
                Msg(ex.Message)
            End Try
        Finally

        End Try

    End Sub

    Private Sub frmMonthly_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The category name "rctaxreturn" is what CreateOwnPage matches to replace an earlier
        ' copy, and the color is RGB 113, 204, 205.
        CreateOwnPage({"Tax Return", "rctaxreturn"}, Color.FromArgb(113, 204, 205), {"GSTR", "page_gstr"})

        GridMajorProperty(GridView1, True, GridDesign.SimpleWithHeader, False)
        GridMajorProperty(GridView2, True, GridDesign.SimpleWithHeader, False)
        ' Pie labels show each tax name with its total. This is set before the first fill so the
        ' first draw already has these labels.
        ChartControl1.Series(0).Label.PointOptions.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues

        ChartControl2.Series(0).Label.PointOptions.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        FillSqlDataSource()
        StopAnimation()


        ' A message-box style flyout with a single OK command (DialogResult.Yes) is shown over the
        ' form on each load. Its result is not used.
        Dim f4 As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction()
        f4.Caption = "Hi!"
        f4.Description = "We've done this returning, But also our developer making it's easy to use and readable. Thanks!"

        Dim yesCommand As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand()
        yesCommand.Text = "OK"
        yesCommand.Result = System.Windows.Forms.DialogResult.Yes
        f4.Commands.Add(yesCommand)

        Dim properties = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutProperties()
        properties.ButtonSize = New System.Drawing.Size(100, 40)
        properties.Style = DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutStyle.MessageBox
        DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog.Show(Me.FindForm(), f4, properties)

    End Sub
    ''' <summary>
    ''' Same steps as GridView1's handler, applied to the purchase grid, its "1" columns and the
    ''' second chart.
    ''' </summary>
    Private Sub GridView2_RowCountChanged(sender As Object, e As EventArgs) Handles GridView2.RowCountChanged
        Try
            ChartControl2.Series(0).Points.Clear()
            ChartControl2.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("IGST", {GetTotal(GridView2, colIGST1)}))
            ChartControl2.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("CGST", {GetTotal(GridView2, colCGST1)}))
            ChartControl2.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("SGST", {GetTotal(GridView2, colSGST1)}))
            ChartControl2.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("CESS", {GetTotal(GridView2, colCESS1)}))
        Catch ex As Exception
            Msg(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The month picked in the Months bar, which the GSTR forms report on. "" (All, as at the
    ''' start) matches every month of the year in their month filters.
    ''' </summary>
    Private XMonth As String = ""
    Private Sub NavBarControl1_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' "All" maps to "" for XMonth and clears both filters. Any other caption becomes XMonth
        ' and a filter, so a link captioned "Jun" gives Months='Jun' on both grids.
        XMonth = If(e.Link.Caption = "All", "", e.Link.Caption)
        If e.Link.Caption = "All" Then
            GridView1.ActiveFilterString = ""
            GridView2.ActiveFilterString = ""
        Else
            GridView1.ActiveFilterString = "Months='" & e.Link.Caption & "'"
            GridView2.ActiveFilterString = "Months='" & e.Link.Caption & "'"
        End If
        ' One month to another leaves one row in each grid, so the row count need not change: the pies
        ' are drawn again here.
        GridView1_RowCountChanged(GridView1, EventArgs.Empty)
        GridView2_RowCountChanged(GridView2, EventArgs.Empty)
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub OfficeNavigationBar1_ItemClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavigationBarItemEventArgs) Handles OfficeNavigationBar1.ItemClick
        ' Reloads both sources for the clicked year. The grids' month filters and XMonth are not
        ' reset, so the same month stays picked for the new year.
        FillSqlDataSource()

    End Sub

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ' The designer's bar ends at 2019; each later year up to the current one follows it.
        For y = 2020 To Now.Year
            ' Adds one item per year from 2020 to the current year, so in 2023 that is four items,
            ' 2020 to 2023. If the clock reads a year before 2020, the loop adds none.
            OfficeNavigationBar1.Items.Add(New DevExpress.XtraBars.Navigation.NavigationBarItem With {.Text = y.ToString})
        Next
    End Sub

End Class
