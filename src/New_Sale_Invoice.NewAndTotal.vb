Partial Public Class New_Sale_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' NewRow starts a Sale Invoice row numbered by GETCODE. EditRow and DeleteRow load the
    ''' invoice EditRecordID and its lines; the customer cannot be changed then. DeleteRow does its
    ''' work when the form is shown.
    ''' </summary>
    Public Sub New(Mode As Mode)
        InitializeComponent()
        globamode = Mode
        ' The company row is filled first: GETCODE reads and advances its "New Sale Last".
        Me.CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
        Me.ItemTableAdapter.Fill(Me.MitaTixDataSet.Item, _CompanyCode)
        Me.BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
        Select Case Mode
            Case Mode.EditRow, Mode.DeleteRow
                LayoutControlItem4.Enabled = False
                Me.Sale_InvoiceTableAdapter.FillBy(Me.MitaTixDataSet.Sale_Invoice, _CompanyCode, EditRecordID)
                Me.Sale_Invoice_Item_ListTableAdapter.Fill(Me.MitaTixDataSet.Sale_Invoice_Item_List, _CompanyCode, EditRecordID)
            Case Mode.NewRow
                Me.SaleInvoiceBindingSource.AddNew()
                SetCurrentRowValueViaBinding(Me.SaleInvoiceBindingSource, "[Invoice ID]", GETCODE())
                SetCurrentRowValueViaBinding(Me.SaleInvoiceBindingSource, "[Invoice Date]", Now)
                SetCurrentRowValueViaBinding(Me.SaleInvoiceBindingSource, "[Due Date]", Now)
        End Select
    End Sub
    ''' <summary>
    ''' The footer sum of the column (its first summary item), which the ledger's Credit and Debit take.
    ''' </summary>
    Function GetTotal(col As DevExpress.XtraGrid.Columns.GridColumn) As Double
        Return CType(col.Summary(0), DevExpress.XtraGrid.GridSummaryItem).SummaryValue
    End Function
End Class
