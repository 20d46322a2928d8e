<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthly_Report
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim XySerieLabel2 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel()
        Dim ColorizerLinearGradientOptions1 As DevExpress.XtraEditors.FormatConditionIconSet = New DevExpress.XtraEditors.FormatConditionIconSet()
        Dim FormatConditionIconSetIcon1 As DevExpress.XtraEditors.FormatConditionIconSetIcon = New DevExpress.XtraEditors.FormatConditionIconSetIcon()
        Dim FormatConditionIconSetIcon2 As DevExpress.XtraEditors.FormatConditionIconSetIcon = New DevExpress.XtraEditors.FormatConditionIconSetIcon()
        Dim FormatConditionIconSetIcon3 As DevExpress.XtraEditors.FormatConditionIconSetIcon = New DevExpress.XtraEditors.FormatConditionIconSetIcon()
        Dim PieDiagram1 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView()
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim BarSlideAnimation1 As DevExpress.XtraCharts.BarSlideAnimation = New DevExpress.XtraCharts.BarSlideAnimation()
        Dim BarWidenAnimation1 As DevExpress.XtraCharts.BarWidenAnimation = New DevExpress.XtraCharts.BarWidenAnimation()
        Dim SelectQuery2 As DevExpress.DataAccess.Sql.SelectQuery = New DevExpress.DataAccess.Sql.SelectQuery()
        Dim Column7 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression1 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Table2 As DevExpress.DataAccess.Sql.Table = New DevExpress.DataAccess.Sql.Table()
        Dim Column8 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression5 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column9 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression9 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column10 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression13 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column11 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression17 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column12 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression18 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column13 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression19 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column14 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression21 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column15 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim CustomExpression1 As DevExpress.DataAccess.Sql.CustomExpression = New DevExpress.DataAccess.Sql.CustomExpression()
        Dim Column16 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression33 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Group1 As DevExpress.DataAccess.Sql.Group = New DevExpress.DataAccess.Sql.Group()
        Dim ColumnExpression2 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim QueryParameter4 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Dim QueryParameter5 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Dim Join4 As DevExpress.DataAccess.Sql.Join = New DevExpress.DataAccess.Sql.Join()
        Dim RelationColumnInfo1 As DevExpress.DataAccess.Sql.RelationColumnInfo = New DevExpress.DataAccess.Sql.RelationColumnInfo()
        Dim Table3 As DevExpress.DataAccess.Sql.Table = New DevExpress.DataAccess.Sql.Table()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonthly_Report))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleIconSet1 As DevExpress.XtraEditors.FormatConditionRuleIconSet = New DevExpress.XtraEditors.FormatConditionRuleIconSet()
        Dim PieSeries2D1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SelectQuery3 As DevExpress.DataAccess.Sql.SelectQuery = New DevExpress.DataAccess.Sql.SelectQuery()
        Dim Column1 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression3 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Table1 As DevExpress.DataAccess.Sql.Table = New DevExpress.DataAccess.Sql.Table()
        Dim Column2 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression6 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column3 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression7 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column4 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression10 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column5 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression14 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column6 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression22 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column17 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression26 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column18 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression27 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column19 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression28 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Column20 As DevExpress.DataAccess.Sql.Column = New DevExpress.DataAccess.Sql.Column()
        Dim ColumnExpression31 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim Group2 As DevExpress.DataAccess.Sql.Group = New DevExpress.DataAccess.Sql.Group()
        Dim ColumnExpression34 As DevExpress.DataAccess.Sql.ColumnExpression = New DevExpress.DataAccess.Sql.ColumnExpression()
        Dim QueryParameter2 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Dim QueryParameter3 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Dim PieSeries2D2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim XySerieLabel3 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel()
        Dim PieSeriesView2 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView()
        Dim SideBySideBarSeriesView3 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Me.colTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.saleInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.saleinvoicesource = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTotalSale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCESS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonths = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.purchaseInvoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.purchaseinvoicesource = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTotalPurchase = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiscount1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaxable1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTax1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIGST1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSGST1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCGST1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCESS1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonths1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrand1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChartControl2 = New DevExpress.XtraCharts.ChartControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.OfficeNavigationBar1 = New DevExpress.XtraBars.Navigation.OfficeNavigationBar()
        Me.NavigationBarItem1 = New DevExpress.XtraBars.Navigation.NavigationBarItem()
        Me.NavigationBarItem2 = New DevExpress.XtraBars.Navigation.NavigationBarItem()
        Me.NavigationBarItem3 = New DevExpress.XtraBars.Navigation.NavigationBarItem()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItem1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem2 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem3 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem4 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem5 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem6 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem7 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem8 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem9 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem10 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem11 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem12 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem13 = New DevExpress.XtraNavBar.NavBarItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saleInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeries2D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XySerieLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.purchaseInvoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeries2D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XySerieLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeNavigationBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colTax
        '
        Me.colTax.DisplayFormat.FormatString = "{0:n2}"
        Me.colTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTax.FieldName = "Tax"
        Me.colTax.Name = "colTax"
        Me.colTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Tax", "{0:n2}")})
        Me.colTax.Visible = True
        Me.colTax.VisibleIndex = 4
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.saleInvoiceBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(10, 36)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(502, 207)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'saleInvoiceBindingSource
        '
        Me.saleInvoiceBindingSource.DataMember = "Sale Invoice"
        Me.saleInvoiceBindingSource.DataSource = Me.saleinvoicesource
        '
        'saleinvoicesource
        '
        Me.saleinvoicesource.ConnectionName = "MitaTix.Settings.MitaTixConnectionString"
        Me.saleinvoicesource.Name = "saleinvoicesource"
        Column7.Alias = "Total Sale"
        ColumnExpression1.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Count
        ColumnExpression1.ColumnName = "id"
        Table2.MetaSerializable = "185|30|125|550"
        Table2.Name = "Sale Invoice"
        ColumnExpression1.Table = Table2
        Column7.Expression = ColumnExpression1
        Column8.Alias = "Discount"
        ColumnExpression5.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression5.ColumnName = "Total Discount"
        ColumnExpression5.Table = Table2
        Column8.Expression = ColumnExpression5
        Column9.Alias = "Taxable"
        ColumnExpression9.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression9.ColumnName = "Total Taxable"
        ColumnExpression9.Table = Table2
        Column9.Expression = ColumnExpression9
        Column10.Alias = "Tax"
        ColumnExpression13.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression13.ColumnName = "Total Tax"
        ColumnExpression13.Table = Table2
        Column10.Expression = ColumnExpression13
        Column11.Alias = "IGST"
        ColumnExpression17.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression17.ColumnName = "Total IGST"
        ColumnExpression17.Table = Table2
        Column11.Expression = ColumnExpression17
        Column12.Alias = "SGST"
        ColumnExpression18.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression18.ColumnName = "Total SGST"
        ColumnExpression18.Table = Table2
        Column12.Expression = ColumnExpression18
        Column13.Alias = "CGST"
        ColumnExpression19.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression19.ColumnName = "Total CGST"
        ColumnExpression19.Table = Table2
        Column13.Expression = ColumnExpression19
        Column14.Alias = "CESS"
        ColumnExpression21.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression21.ColumnName = "Total CESS"
        ColumnExpression21.Table = Table2
        Column14.Expression = ColumnExpression21
        Column15.Alias = "Grand"
        CustomExpression1.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        CustomExpression1.Expression = "[Sale Invoice.Grand Total]"
        Column15.Expression = CustomExpression1
        Column16.Alias = "Months"
        ColumnExpression33.ColumnName = "Month"
        ColumnExpression33.Table = Table2
        Column16.Expression = ColumnExpression33
        SelectQuery2.Columns.Add(Column7)
        SelectQuery2.Columns.Add(Column8)
        SelectQuery2.Columns.Add(Column9)
        SelectQuery2.Columns.Add(Column10)
        SelectQuery2.Columns.Add(Column11)
        SelectQuery2.Columns.Add(Column12)
        SelectQuery2.Columns.Add(Column13)
        SelectQuery2.Columns.Add(Column14)
        SelectQuery2.Columns.Add(Column15)
        SelectQuery2.Columns.Add(Column16)
        SelectQuery2.FilterString = "[Company.id] = ?Parameter1 And [Sale Invoice.Year] = ?Parameter2"
        SelectQuery2.GroupFilterString = ""
        ColumnExpression2.ColumnName = "Month"
        ColumnExpression2.Table = Table2
        Group1.Expression = ColumnExpression2
        SelectQuery2.Groups.Add(Group1)
        SelectQuery2.Name = "Sale Invoice"
        QueryParameter4.Name = "Parameter1"
        QueryParameter4.Type = GetType(Integer)
        QueryParameter4.ValueInfo = "1028"
        QueryParameter5.Name = "Parameter2"
        QueryParameter5.Type = GetType(Integer)
        QueryParameter5.ValueInfo = "0"
        SelectQuery2.Parameters.Add(QueryParameter4)
        SelectQuery2.Parameters.Add(QueryParameter5)
        RelationColumnInfo1.NestedKeyColumn = "Company Code"
        RelationColumnInfo1.ParentKeyColumn = "id"
        Join4.KeyColumns.Add(RelationColumnInfo1)
        Join4.Nested = Table2
        Table3.MetaSerializable = "30|30|125|550"
        Table3.Name = "Company"
        Join4.Parent = Table3
        SelectQuery2.Relations.Add(Join4)
        SelectQuery2.Tables.Add(Table3)
        SelectQuery2.Tables.Add(Table2)
        Me.saleinvoicesource.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {SelectQuery2})
        Me.saleinvoicesource.ResultSchemaSerializable = resources.GetString("saleinvoicesource.ResultSchemaSerializable")
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTotalSale, Me.colDiscount, Me.colTaxable, Me.colTax, Me.colIGST, Me.colSGST, Me.colCGST, Me.colCESS, Me.colGrand, Me.colMonths})
        GridFormatRule1.Column = Me.colTax
        GridFormatRule1.ColumnApplyTo = Me.colTax
        GridFormatRule1.Name = "Format0"
        ColorizerLinearGradientOptions1.CategoryName = "Ratings"
        FormatConditionIconSetIcon1.PredefinedName = "Stars3_1.png"
        FormatConditionIconSetIcon1.Value = New Decimal(New Integer() {67, 0, 0, 0})
        FormatConditionIconSetIcon1.ValueComparison = DevExpress.XtraEditors.FormatConditionComparisonType.GreaterOrEqual
        FormatConditionIconSetIcon2.PredefinedName = "Stars3_2.png"
        FormatConditionIconSetIcon2.Value = New Decimal(New Integer() {33, 0, 0, 0})
        FormatConditionIconSetIcon2.ValueComparison = DevExpress.XtraEditors.FormatConditionComparisonType.GreaterOrEqual
        FormatConditionIconSetIcon3.PredefinedName = "Stars3_3.png"
        FormatConditionIconSetIcon3.ValueComparison = DevExpress.XtraEditors.FormatConditionComparisonType.GreaterOrEqual
        ColorizerLinearGradientOptions1.Icons.Add(FormatConditionIconSetIcon1)
        ColorizerLinearGradientOptions1.Icons.Add(FormatConditionIconSetIcon2)
        ColorizerLinearGradientOptions1.Icons.Add(FormatConditionIconSetIcon3)
        ColorizerLinearGradientOptions1.Name = "Stars3"
        ColorizerLinearGradientOptions1.ValueType = DevExpress.XtraEditors.FormatConditionValueType.Number
        FormatConditionRuleIconSet1.IconSet = ColorizerLinearGradientOptions1
        GridFormatRule1.Rule = FormatConditionRuleIconSet1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colTotalSale
        '
        Me.colTotalSale.DisplayFormat.FormatString = "{0:n2}"
        Me.colTotalSale.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalSale.FieldName = "Total Sale"
        Me.colTotalSale.Name = "colTotalSale"
        Me.colTotalSale.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Sale", "{0:n2}")})
        Me.colTotalSale.Visible = True
        Me.colTotalSale.VisibleIndex = 1
        '
        'colDiscount
        '
        Me.colDiscount.DisplayFormat.FormatString = "{0:n2}"
        Me.colDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDiscount.FieldName = "Discount"
        Me.colDiscount.Name = "colDiscount"
        Me.colDiscount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Discount", "{0:n2}")})
        Me.colDiscount.Visible = True
        Me.colDiscount.VisibleIndex = 3
        '
        'colTaxable
        '
        Me.colTaxable.DisplayFormat.FormatString = "{0:n2}"
        Me.colTaxable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxable.FieldName = "Taxable"
        Me.colTaxable.Name = "colTaxable"
        Me.colTaxable.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Taxable", "{0:n2}")})
        Me.colTaxable.Visible = True
        Me.colTaxable.VisibleIndex = 2
        '
        'colIGST
        '
        Me.colIGST.DisplayFormat.FormatString = "{0:n2}"
        Me.colIGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIGST.FieldName = "IGST"
        Me.colIGST.Name = "colIGST"
        Me.colIGST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IGST", "{0:n2}")})
        Me.colIGST.Visible = True
        Me.colIGST.VisibleIndex = 5
        '
        'colSGST
        '
        Me.colSGST.DisplayFormat.FormatString = "{0:n2}"
        Me.colSGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSGST.FieldName = "SGST"
        Me.colSGST.Name = "colSGST"
        Me.colSGST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SGST", "{0:n2}")})
        Me.colSGST.Visible = True
        Me.colSGST.VisibleIndex = 6
        '
        'colCGST
        '
        Me.colCGST.DisplayFormat.FormatString = "{0:n2}"
        Me.colCGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCGST.FieldName = "CGST"
        Me.colCGST.Name = "colCGST"
        Me.colCGST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CGST", "{0:n2}")})
        Me.colCGST.Visible = True
        Me.colCGST.VisibleIndex = 7
        '
        'colCESS
        '
        Me.colCESS.DisplayFormat.FormatString = "{0:n2}"
        Me.colCESS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCESS.FieldName = "CESS"
        Me.colCESS.Name = "colCESS"
        Me.colCESS.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CESS", "{0:n2}")})
        Me.colCESS.Visible = True
        Me.colCESS.VisibleIndex = 8
        '
        'colGrand
        '
        Me.colGrand.DisplayFormat.FormatString = "{0:n2}"
        Me.colGrand.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGrand.FieldName = "Grand"
        Me.colGrand.Name = "colGrand"
        Me.colGrand.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Grand", "{0:n2}")})
        Me.colGrand.Visible = True
        Me.colGrand.VisibleIndex = 9
        '
        'colMonths
        '
        Me.colMonths.FieldName = "Months"
        Me.colMonths.Name = "colMonths"
        Me.colMonths.Visible = True
        Me.colMonths.VisibleIndex = 0
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(125, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ChartControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 5)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.ChartControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl3)
        Me.SplitContainerControl1.Panel2.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(816, 528)
        Me.SplitContainerControl1.SplitterPosition = 248
        Me.SplitContainerControl1.TabIndex = 1
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'ChartControl1
        '
        Me.ChartControl1.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        Me.ChartControl1.BackColor = System.Drawing.Color.Transparent
        Me.ChartControl1.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.False
        Me.ChartControl1.DataBindings = Nothing
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChartControl1.Legend.Name = "Default Legend"
        Me.ChartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
        Me.ChartControl1.Location = New System.Drawing.Point(512, 36)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.PaletteName = "Black and White"
        XySerieLabel2.Border.Visibility = DevExpress.Utils.DefaultBoolean.False
        XySerieLabel2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Empty
        XySerieLabel2.LineVisibility = DevExpress.Utils.DefaultBoolean.True
        XySerieLabel2.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.TwoColumns
        XySerieLabel2.TextPattern = "{V:n2}"
        PieSeries2D1.Label = XySerieLabel2
        PieSeries2D1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        PieSeries2D1.Name = "Series 1"
        PieSeries2D1.View = PieDiagram1
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {PieSeries2D1}
        SideBySideBarSeriesView1.Animation = BarSlideAnimation1
        Me.ChartControl1.SeriesTemplate.View = SideBySideBarSeriesView1
        Me.ChartControl1.Size = New System.Drawing.Size(294, 207)
        Me.ChartControl1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(10, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.LabelControl1.Size = New System.Drawing.Size(39, 26)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Sale"
        '
        'GridControl2
        '
        Me.GridControl2.DataSource = Me.purchaseInvoiceBindingSource
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(10, 31)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(502, 227)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'purchaseInvoiceBindingSource
        '
        Me.purchaseInvoiceBindingSource.DataMember = "Purchase Invoice"
        Me.purchaseInvoiceBindingSource.DataSource = Me.purchaseinvoicesource
        '
        'purchaseinvoicesource
        '
        Me.purchaseinvoicesource.ConnectionName = "MitaTix.Settings.MitaTixConnectionString"
        Me.purchaseinvoicesource.Name = "purchaseinvoicesource"
        Column1.Alias = "Total Purchase"
        ColumnExpression3.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Count
        ColumnExpression3.ColumnName = "id"
        Table1.MetaSerializable = "30|30|125|455"
        Table1.Name = "Purchase Invoice"
        ColumnExpression3.Table = Table1
        Column1.Expression = ColumnExpression3
        Column2.Alias = "Discount"
        ColumnExpression6.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression6.ColumnName = "Total Discount"
        ColumnExpression6.Table = Table1
        Column2.Expression = ColumnExpression6
        Column3.Alias = "Taxable"
        ColumnExpression7.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression7.ColumnName = "Total Taxable"
        ColumnExpression7.Table = Table1
        Column3.Expression = ColumnExpression7
        Column4.Alias = "Tax"
        ColumnExpression10.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression10.ColumnName = "Total Tax"
        ColumnExpression10.Table = Table1
        Column4.Expression = ColumnExpression10
        Column5.Alias = "IGST"
        ColumnExpression14.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression14.ColumnName = "Total IGST"
        ColumnExpression14.Table = Table1
        Column5.Expression = ColumnExpression14
        Column6.Alias = "SGST"
        ColumnExpression22.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression22.ColumnName = "Total SGST"
        ColumnExpression22.Table = Table1
        Column6.Expression = ColumnExpression22
        Column17.Alias = "CGST"
        ColumnExpression26.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression26.ColumnName = "Total CGST"
        ColumnExpression26.Table = Table1
        Column17.Expression = ColumnExpression26
        Column18.Alias = "CESS"
        ColumnExpression27.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression27.ColumnName = "Total CESS"
        ColumnExpression27.Table = Table1
        Column18.Expression = ColumnExpression27
        Column19.Alias = "Months"
        ColumnExpression28.ColumnName = "Month"
        ColumnExpression28.Table = Table1
        Column19.Expression = ColumnExpression28
        Column20.Alias = "Grand"
        ColumnExpression31.Aggregate = DevExpress.DataAccess.Sql.AggregationType.Sum
        ColumnExpression31.ColumnName = "Grand Total"
        ColumnExpression31.Table = Table1
        Column20.Expression = ColumnExpression31
        SelectQuery3.Columns.Add(Column1)
        SelectQuery3.Columns.Add(Column2)
        SelectQuery3.Columns.Add(Column3)
        SelectQuery3.Columns.Add(Column4)
        SelectQuery3.Columns.Add(Column5)
        SelectQuery3.Columns.Add(Column6)
        SelectQuery3.Columns.Add(Column17)
        SelectQuery3.Columns.Add(Column18)
        SelectQuery3.Columns.Add(Column19)
        SelectQuery3.Columns.Add(Column20)
        SelectQuery3.FilterString = "[Purchase Invoice.Company Code] = ?Parameter1 And [Purchase Invoice.Year] = ?Pa" & _
    "rameter2"
        SelectQuery3.GroupFilterString = ""
        ColumnExpression34.ColumnName = "Month"
        ColumnExpression34.Table = Table1
        Group2.Expression = ColumnExpression34
        SelectQuery3.Groups.Add(Group2)
        SelectQuery3.Name = "Purchase Invoice"
        QueryParameter2.Name = "Parameter1"
        QueryParameter2.Type = GetType(Integer)
        QueryParameter2.ValueInfo = "0"
        QueryParameter3.Name = "Parameter2"
        QueryParameter3.Type = GetType(Integer)
        QueryParameter3.ValueInfo = "0"
        SelectQuery3.Parameters.Add(QueryParameter2)
        SelectQuery3.Parameters.Add(QueryParameter3)
        SelectQuery3.Tables.Add(Table1)
        Me.purchaseinvoicesource.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {SelectQuery3})
        Me.purchaseinvoicesource.ResultSchemaSerializable = resources.GetString("purchaseinvoicesource.ResultSchemaSerializable")
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTotalPurchase, Me.colDiscount1, Me.colTaxable1, Me.colTax1, Me.colIGST1, Me.colSGST1, Me.colCGST1, Me.colCESS1, Me.colMonths1, Me.colGrand1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowFooter = True
        '
        'colTotalPurchase
        '
        Me.colTotalPurchase.DisplayFormat.FormatString = "{0:n2}"
        Me.colTotalPurchase.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalPurchase.FieldName = "Total Purchase"
        Me.colTotalPurchase.Name = "colTotalPurchase"
        Me.colTotalPurchase.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total Purchase", "{0:n2}")})
        Me.colTotalPurchase.Visible = True
        Me.colTotalPurchase.VisibleIndex = 1
        '
        'colDiscount1
        '
        Me.colDiscount1.DisplayFormat.FormatString = "{0:n2}"
        Me.colDiscount1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDiscount1.FieldName = "Discount"
        Me.colDiscount1.Name = "colDiscount1"
        Me.colDiscount1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Discount", "{0:n2}")})
        Me.colDiscount1.Visible = True
        Me.colDiscount1.VisibleIndex = 3
        '
        'colTaxable1
        '
        Me.colTaxable1.DisplayFormat.FormatString = "{0:n2}"
        Me.colTaxable1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTaxable1.FieldName = "Taxable"
        Me.colTaxable1.Name = "colTaxable1"
        Me.colTaxable1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Taxable", "{0:n2}")})
        Me.colTaxable1.Visible = True
        Me.colTaxable1.VisibleIndex = 2
        '
        'colTax1
        '
        Me.colTax1.DisplayFormat.FormatString = "{0:n2}"
        Me.colTax1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTax1.FieldName = "Tax"
        Me.colTax1.Name = "colTax1"
        Me.colTax1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Tax", "{0:n2}")})
        Me.colTax1.Visible = True
        Me.colTax1.VisibleIndex = 4
        '
        'colIGST1
        '
        Me.colIGST1.DisplayFormat.FormatString = "{0:n2}"
        Me.colIGST1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIGST1.FieldName = "IGST"
        Me.colIGST1.Name = "colIGST1"
        Me.colIGST1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IGST", "{0:n2}")})
        Me.colIGST1.Visible = True
        Me.colIGST1.VisibleIndex = 5
        '
        'colSGST1
        '
        Me.colSGST1.DisplayFormat.FormatString = "{0:n2}"
        Me.colSGST1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSGST1.FieldName = "SGST"
        Me.colSGST1.Name = "colSGST1"
        Me.colSGST1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SGST", "{0:n2}")})
        Me.colSGST1.Visible = True
        Me.colSGST1.VisibleIndex = 6
        '
        'colCGST1
        '
        Me.colCGST1.DisplayFormat.FormatString = "{0:n2}"
        Me.colCGST1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCGST1.FieldName = "CGST"
        Me.colCGST1.Name = "colCGST1"
        Me.colCGST1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CGST", "{0:n2}")})
        Me.colCGST1.Visible = True
        Me.colCGST1.VisibleIndex = 7
        '
        'colCESS1
        '
        Me.colCESS1.DisplayFormat.FormatString = "{0:n2}"
        Me.colCESS1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCESS1.FieldName = "CESS"
        Me.colCESS1.Name = "colCESS1"
        Me.colCESS1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CESS", "{0:n2}")})
        Me.colCESS1.Visible = True
        Me.colCESS1.VisibleIndex = 8
        '
        'colMonths1
        '
        Me.colMonths1.FieldName = "Months"
        Me.colMonths1.Name = "colMonths1"
        Me.colMonths1.Visible = True
        Me.colMonths1.VisibleIndex = 0
        '
        'colGrand1
        '
        Me.colGrand1.DisplayFormat.FormatString = "{0:n2}"
        Me.colGrand1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGrand1.FieldName = "Grand"
        Me.colGrand1.Name = "colGrand1"
        Me.colGrand1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Grand", "{0:n2}")})
        Me.colGrand1.Visible = True
        Me.colGrand1.VisibleIndex = 9
        '
        'ChartControl2
        '
        Me.ChartControl2.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        Me.ChartControl2.BackColor = System.Drawing.Color.Transparent
        Me.ChartControl2.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.False
        Me.ChartControl2.DataBindings = Nothing
        Me.ChartControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ChartControl2.Legend.Name = "Default Legend"
        Me.ChartControl2.Legend.Visibility = DevExpress.Utils.DefaultBoolean.False
        Me.ChartControl2.Location = New System.Drawing.Point(512, 31)
        Me.ChartControl2.Name = "ChartControl2"
        Me.ChartControl2.PaletteName = "Black and White"
        XySerieLabel3.Border.Visibility = DevExpress.Utils.DefaultBoolean.False
        XySerieLabel3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Empty
        XySerieLabel3.LineVisibility = DevExpress.Utils.DefaultBoolean.True
        XySerieLabel3.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.TwoColumns
        XySerieLabel3.TextPattern = "{V:n2}"
        PieSeries2D2.Label = XySerieLabel3
        PieSeries2D2.Name = "Series 1"
        PieSeries2D2.View = PieSeriesView2
        Me.ChartControl2.SeriesSerializable = New DevExpress.XtraCharts.Series() {PieSeries2D2}
        SideBySideBarSeriesView3.Animation = BarWidenAnimation1
        Me.ChartControl2.SeriesTemplate.View = SideBySideBarSeriesView3
        Me.ChartControl2.Size = New System.Drawing.Size(294, 227)
        Me.ChartControl2.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(10, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.LabelControl3.Size = New System.Drawing.Size(73, 26)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Purchase"
        '
        'OfficeNavigationBar1
        '
        Me.OfficeNavigationBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OfficeNavigationBar1.Items.AddRange(New DevExpress.XtraBars.Navigation.NavigationBarItem() {Me.NavigationBarItem1, Me.NavigationBarItem2, Me.NavigationBarItem3})
        Me.OfficeNavigationBar1.Location = New System.Drawing.Point(0, 528)
        Me.OfficeNavigationBar1.Name = "OfficeNavigationBar1"
        Me.OfficeNavigationBar1.SelectedItem = Me.NavigationBarItem1
        Me.OfficeNavigationBar1.Size = New System.Drawing.Size(941, 45)
        Me.OfficeNavigationBar1.TabIndex = 2
        Me.OfficeNavigationBar1.Text = "OfficeNavigationBar1"
        '
        'NavigationBarItem1
        '
        Me.NavigationBarItem1.Name = "NavigationBarItem1"
        Me.NavigationBarItem1.Text = "2017"
        '
        'NavigationBarItem2
        '
        Me.NavigationBarItem2.Name = "NavigationBarItem2"
        Me.NavigationBarItem2.Text = "2018"
        '
        'NavigationBarItem3
        '
        Me.NavigationBarItem3.Name = "NavigationBarItem3"
        Me.NavigationBarItem3.Text = "2019"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarItem1, Me.NavBarItem2, Me.NavBarItem3, Me.NavBarItem4, Me.NavBarItem5, Me.NavBarItem6, Me.NavBarItem7, Me.NavBarItem8, Me.NavBarItem9, Me.NavBarItem10, Me.NavBarItem11, Me.NavBarItem12, Me.NavBarItem13})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 125
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(125, 528)
        Me.NavBarControl1.TabIndex = 3
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Months"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem1), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem2), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem3), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem4), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem5), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem6), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem7), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem8), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem9), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem10), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem11), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem12), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem13)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarItem1
        '
        Me.NavBarItem1.Caption = "January"
        Me.NavBarItem1.Name = "NavBarItem1"
        '
        'NavBarItem2
        '
        Me.NavBarItem2.Caption = "February"
        Me.NavBarItem2.Name = "NavBarItem2"
        '
        'NavBarItem3
        '
        Me.NavBarItem3.Caption = "March"
        Me.NavBarItem3.Name = "NavBarItem3"
        '
        'NavBarItem4
        '
        Me.NavBarItem4.Caption = "April"
        Me.NavBarItem4.Name = "NavBarItem4"
        '
        'NavBarItem5
        '
        Me.NavBarItem5.Caption = "May"
        Me.NavBarItem5.Name = "NavBarItem5"
        '
        'NavBarItem6
        '
        Me.NavBarItem6.Caption = "June"
        Me.NavBarItem6.Name = "NavBarItem6"
        '
        'NavBarItem7
        '
        Me.NavBarItem7.Caption = "July"
        Me.NavBarItem7.Name = "NavBarItem7"
        '
        'NavBarItem8
        '
        Me.NavBarItem8.Caption = "August"
        Me.NavBarItem8.Name = "NavBarItem8"
        '
        'NavBarItem9
        '
        Me.NavBarItem9.Caption = "September"
        Me.NavBarItem9.Name = "NavBarItem9"
        '
        'NavBarItem10
        '
        Me.NavBarItem10.Caption = "October"
        Me.NavBarItem10.Name = "NavBarItem10"
        '
        'NavBarItem11
        '
        Me.NavBarItem11.Caption = "November"
        Me.NavBarItem11.Name = "NavBarItem11"
        '
        'NavBarItem12
        '
        Me.NavBarItem12.Caption = "December"
        Me.NavBarItem12.Name = "NavBarItem12"
        '
        'NavBarItem13
        '
        Me.NavBarItem13.Caption = "All"
        Me.NavBarItem13.Name = "NavBarItem13"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "AutoSummarize.png")
        Me.ImageCollection1.Images.SetKeyName(1, "CrossReferenceInsert.png")
        Me.ImageCollection1.Images.SetKeyName(2, "ExportExcel.png")
        Me.ImageCollection1.Images.SetKeyName(3, "FormExportToExcel.png")
        Me.ImageCollection1.Images.SetKeyName(4, "SubformMenu.png")
        '
        'frmMonthly_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.OfficeNavigationBar1)
        Me.Name = "frmMonthly_Report"
        Me.Size = New System.Drawing.Size(941, 573)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.saleInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(XySerieLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeries2D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.purchaseInvoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XySerieLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeries2D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeNavigationBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents saleinvoicesource As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents saleInvoiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colTotalSale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCESS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonths As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OfficeNavigationBar1 As DevExpress.XtraBars.Navigation.OfficeNavigationBar
    Friend WithEvents NavigationBarItem1 As DevExpress.XtraBars.Navigation.NavigationBarItem
    Friend WithEvents NavigationBarItem2 As DevExpress.XtraBars.Navigation.NavigationBarItem
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationBarItem3 As DevExpress.XtraBars.Navigation.NavigationBarItem
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItem1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem5 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem6 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem7 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem8 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem9 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents purchaseinvoicesource As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ChartControl2 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents purchaseInvoiceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colTotalPurchase As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiscount1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxable1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTax1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIGST1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSGST1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCGST1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCESS1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonths1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrand1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents NavBarItem10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem11 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem12 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem13 As DevExpress.XtraNavBar.NavBarItem

End Class
