' Shows a summary of one month's GST figures for the current company, split into B2B, B2C Large,
' B2C Small and HSN-wise sections, plus a combined table. The constructor fills four designer SQL
' data sources with the year, month, company code and, for two of them, the company state; these
' feed the first four grids. When the form is first shown, it reads each grid's first summary
' value for a fixed set of columns into a text-only table bound to the fifth grid. It then moves
' the four detail grids onto tab pages. The wait indicator starts in the constructor and stops at
' the end of the Shown handler.
Imports DevExpress.DataAccess.Sql
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars.Navigation

Public Class frmGSTR_1_Summary
    ''' <summary>
    ''' Year and month come from the caller. The month stays a string and goes straight into the
    ''' query parameters without conversion.
    ''' </summary>
    Dim XYear As Integer
    Dim XMonth As String


    Sub New(ByVal m As String, i As Integer)

        ' Started before InitializeComponent so the indicator covers the four query fills below;
        ' nothing in the constructor stops it.
        GlobalModule.WaitStart()
        XMonth = m
        XYear = i
        ' This call is required by the designer.
        InitializeComponent()
        ' The XpoProvider prefix tells the DevExpress data access layer to use its SQL Server
        ' provider. The rest of the connection string comes from application settings, and every
        ' source here repeats this pattern.
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        ' Parameters are set by index in the order the designer added them: 0 is year, 1 is month,
        ' 2 is company code; B2C Large and Small (2 and 3) add 3, the company's state.
        SqlDataSource1.Queries(0).Parameters(0).Value = XYear
        SqlDataSource1.Queries(0).Parameters(1).Value = XMonth
        SqlDataSource1.Queries(0).Parameters(2).Value = _CompanyCode
        ' Fill runs the query here, so the designer-bound grids already hold rows by the time the
        ' Shown handler reads their summaries.
        SqlDataSource1.Fill()

        SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource2.Queries(0).Parameters(0).Value = XYear
        SqlDataSource2.Queries(0).Parameters(1).Value = XMonth
        SqlDataSource2.Queries(0).Parameters(2).Value = _CompanyCode
        SqlDataSource2.Queries(0).Parameters(3).Value = _CompanyState
        SqlDataSource2.Fill()

        SqlDataSource3.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource3.Queries(0).Parameters(0).Value = XYear
        SqlDataSource3.Queries(0).Parameters(1).Value = XMonth
        SqlDataSource3.Queries(0).Parameters(2).Value = _CompanyCode
        SqlDataSource3.Queries(0).Parameters(3).Value = _CompanyState
        SqlDataSource3.Fill()

        SqlDataSource4.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource4.Queries(0).Parameters(0).Value = XYear
        SqlDataSource4.Queries(0).Parameters(1).Value = XMonth
        SqlDataSource4.Queries(0).Parameters(2).Value = _CompanyCode
        ' Like source 1, this source takes no state parameter.
        SqlDataSource4.Fill()

    End Sub

    Private Sub frmGSTR_1_Summary_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    ''' <summary>
    ''' Returns the value of the column's first summary item, typed as Object. If the column name is
    ''' unknown or has no summary, the exception is swallowed and 0 is returned. A summary that
    ''' exists but has no value is passed back unchanged.
    ''' </summary>
    Public Function GetTotal(grid As DevExpress.XtraGrid.Views.Grid.GridView, col As String)
        Dim XResult As Object = 0
        Try
            XResult = grid.Columns(col).Summary(0).SummaryValue
        Catch ex As Exception

        End Try

        Return XResult
    End Function
    ''' <summary>
    ''' Looks the column up by FieldName with no Try, so a missing column or summary throws to the
    ''' caller instead of giving 0.
    ''' </summary>
    Public Function GetTotal(grid As DevExpress.XtraGrid.Views.Grid.GridView, col As DevExpress.XtraGrid.Columns.GridColumn)
        Return grid.Columns(col.FieldName).Summary(0).SummaryValue
    End Function

    Private Sub GridControl4_Click(sender As Object, e As EventArgs) Handles GridControl4.Click

    End Sub

    Private Sub frmGSTR_1_Summary_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        GlobalModule.WaitStart()


        GlobalModule.GridMajorProperty(GridView1, True, GridDesign.SimpleWithHeader, True)
        GlobalModule.GridMajorProperty(GridView2, True, GridDesign.SimpleWithHeader, True)
        GlobalModule.GridMajorProperty(GridView3, True, GridDesign.SimpleWithHeader, True)
        GlobalModule.GridMajorProperty(GridView4, True, GridDesign.SimpleWithHeader, True)
        GlobalModule.GridMajorProperty(GridView5, True, GridDesign.SimpleWithHeader, True)


        ' Every column is String, so the totals lose their numeric type once stored. Anything
        ' later done with them in GridView5 sees text.
        Dim dt As DataTable
        dt = New DataTable
        dt.Columns.Add("Name", Type.GetType("System.String"))
        dt.Columns.Add("Count", Type.GetType("System.String"))
        dt.Columns.Add("Total CGST", Type.GetType("System.String"))
        dt.Columns.Add("Total SGST", Type.GetType("System.String"))
        dt.Columns.Add("Total IGST", Type.GetType("System.String"))
        dt.Columns.Add("Total CESS", Type.GetType("System.String"))
        dt.Columns.Add("Total Taxable", Type.GetType("System.String"))
        dt.Columns.Add("Total Tax", Type.GetType("System.String"))
        dt.Columns.Add("Total Grand", Type.GetType("System.String"))
        ' Each row reads one view's summaries, so this must run after the grids have data, which
        ' is why it sits in Shown. The Count column uses the "Invoice ID" summary for the invoice
        ' views and "HSN/SAC" for the HSN view.
        dt.Rows.Add("B2B Invoice", GetTotal(GridView1, "Invoice ID"), GetTotal(GridView1, "Sum_CGST Amt."), GetTotal(GridView1, "Sum_SGST Amt."), GetTotal(GridView1, "Sum_IGST Amt."), GetTotal(GridView1, "Sum_CESS Amt."), GetTotal(GridView1, "Sum_Taxable Values"), GetTotal(GridView1, "Sum_Total Tax"), GetTotal(GridView1, "Sum_Total Amt."))
        dt.Rows.Add("B2C Large", GetTotal(GridView2, "Invoice ID"), GetTotal(GridView2, "Sum_CGST Amt."), GetTotal(GridView2, "Sum_SGST Amt."), GetTotal(GridView2, "Sum_IGST Amt."), GetTotal(GridView2, "Sum_CESS Amt."), GetTotal(GridView2, "Sum_Taxable Values"), GetTotal(GridView2, "Sum_Total Tax"), GetTotal(GridView2, "Sum_Total Amt."))
        dt.Rows.Add("B2C Small", GetTotal(GridView3, "Invoice ID"), GetTotal(GridView3, "Sum_CGST Amt."), GetTotal(GridView3, "Sum_SGST Amt."), GetTotal(GridView3, "Sum_IGST Amt."), GetTotal(GridView3, "Sum_CESS Amt."), GetTotal(GridView3, "Sum_Taxable Values"), GetTotal(GridView3, "Sum_Total Tax"), GetTotal(GridView3, "Sum_Total Amt."))
        dt.Rows.Add("HSN Wise", GetTotal(GridView4, "HSN/SAC"), GetTotal(GridView4, "Sum_CGST Amt."), GetTotal(GridView4, "Sum_SGST Amt."), GetTotal(GridView4, "Sum_IGST Amt."), GetTotal(GridView4, "Sum_CESS Amt."), GetTotal(GridView4, "Sum_Taxable Values"), GetTotal(GridView4, "Sum_Total Tax"), GetTotal(GridView4, "Sum_Total Amt."))


        GridControl5.DataSource = dt

        ' Each detail grid is reparented into its tab page at runtime and docked to fill it.
        GridControl1.Dock = DockStyle.Fill
        Me.TabNavigationPage1.Controls.Add(GridControl1)

        GridControl2.Dock = DockStyle.Fill
        Me.TabNavigationPage2.Controls.Add(GridControl2)

        GridControl3.Dock = DockStyle.Fill
        Me.TabNavigationPage3.Controls.Add(GridControl3)

        GridControl4.Dock = DockStyle.Fill
        Me.TabNavigationPage4.Controls.Add(GridControl4)

        ' Index 5 is the sixth page. It is set both before and after the wait indicator stops.
        TabPane1.SelectedPageIndex = 5

        GlobalModule.WaitStop()
        TabPane1.SelectedPageIndex = 5

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Previews only the summary grid, not the four detail grids.
        GridView5.ShowRibbonPrintPreview()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
