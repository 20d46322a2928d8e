' Edits one purchase invoice: a header row bound through PurchaseInvoiceBindingSource and item
' rows shown in GridView1, both held in MitaTixDataSet and filled by table adapters for
' _CompanyCode. The constructor fills the lookup tables and either loads an existing invoice or
' starts a new header row, and keeps the mode in globamode. Choosing a supplier in TextEdit2
' copies its GST Tin and Role into the header and swaps the grid between IGST columns and
' SGST/CGST columns by comparing its State with _CompanyState. save copies the grid's footer
' totals into the header and writes Company, then the header, then the items, which first receive
' the header's id.
Partial Public Class New_Purchase_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Dim iDeletedDictionary As IList(Of DeletedList) = New List(Of DeletedList)
    ''' <summary>
    ''' The mode decides what is loaded. Edit and Delete load the invoice and its items for
    ''' EditRecordID and disable LayoutControlItem4 (Delete removes them on Shown). AddNew loads
    ''' only the lookup tables and starts a new invoice row.
    ''' </summary>
    Public Sub New(Mode As Mode)
        InitializeComponent()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True

        Me.MaximizeBox = True
        ' Kept for TextEdit2_EditValueChanged, which clears the item rows only in Mode.NewRow.
        globamode = Mode
        Select Case Mode
            Case Mode.Edit, Mode.Delete
                LayoutControlItem4.Enabled = False
                Me.CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
                Me.ItemTableAdapter.Fill(Me.MitaTixDataSet.Item, _CompanyCode)
                Me.BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
                ' Header and item list are both filtered by EditRecordID, so only that invoice's
                ' rows are bound.
                Me.Purchase_InvoiceTableAdapter.FillBy(Me.MitaTixDataSet.Purchase_Invoice, _CompanyCode, EditRecordID)
                Me.Purchase_Invoice_Item_ListTableAdapter.Fill(Me.MitaTixDataSet.Purchase_Invoice_Item_List, _CompanyCode, EditRecordID)
            Case Mode.View

            Case Mode.AddNew
                Me.CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
                Me.ItemTableAdapter.Fill(Me.MitaTixDataSet.Item, _CompanyCode)
                Me.BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
                Me.PurchaseInvoiceBindingSource.AddNew()
                ' The new header gets the text "N/A" as Invoice ID and the current time for both
                ' dates, so the bound editors start with values.
                SetCurrentRowValueViaBinding(Me.PurchaseInvoiceBindingSource, "[Invoice ID]", "N/A")
                SetCurrentRowValueViaBinding(Me.PurchaseInvoiceBindingSource, "[Invoice Date]", Now)
                SetCurrentRowValueViaBinding(Me.PurchaseInvoiceBindingSource, "[Due Date]", Now)
        End Select
    End Sub
    ''' <summary>
    ''' Returns the value of the column's first footer summary item; a column with no summary item
    ''' makes the index 0 lookup throw.
    ''' </summary>
    Function GetTotal(col As DevExpress.XtraGrid.Columns.GridColumn) As Object
        Return CType(col.Summary(0), DevExpress.XtraGrid.GridSummaryItem).SummaryValue
    End Function
    ''' <summary>
    ''' Any argument other than "noclose" closes the form, but only after the item update succeeds.
    ''' </summary>
    Sub save(noclose As String)
        Dim id As Object
        ' Each item row's LastQuantity is overwritten with its current Quantity before anything is
        ' written.
        For i = 0 To GridView1.DataRowCount - 1
            GridView1.SetRowCellValue(i, colLastQuantity, GridView1.GetRowCellValue(i, colQuantity))
        Next
        GridView1.EndUpdate()
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Company Code", _CompanyCode)
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total Invoice", GetTotal(colTotalAmt_))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total Discount", GetTotal(colTotalDiscount))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total Taxable", GetTotal(colTaxableValues))
        ' The four summary Objects are added late-bound; with IGST 0, SGST 9, CGST 9 and CESS 1,
        ' Total Tax becomes 19.
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total Tax", GetTotal(colIGSTAmt_) + GetTotal(colSGSTAmt_) + GetTotal(colCGSTAmt_) + GetTotal(colCESSAmt_))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total IGST", GetTotal(colIGSTAmt_))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total SGST", GetTotal(colSGSTAmt_))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total CGST", GetTotal(colCGSTAmt_))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Total CESS", GetTotal(colCESSAmt_))
        ' Grand Total and Total Invoice both come from the colTotalAmt_ footer, so they always
        ' hold the same value.
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Grand Total", GetTotal(colTotalAmt_))
        Dim Months As String() = New String() {"January", "February", "March", "April", "May", "June", "july", "August", "September", "October", "November", "December"}
        ' The month name is indexed by Month - 1; a date in March gives index 2, "March".
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Month", Months(DateEdit1.DateTime.Month - 1))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Year", DateEdit1.DateTime.Year)
        ' Each update has its own Try, so a failure is reported through ErrorMessage and the next
        ' update still runs.
        Try
            Me.Validate()
            CompanyBindingSource.EndEdit()
            Me.CompanyTableAdapter.Update(Me.MitaTixDataSet.Company)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
        Try
            Me.Validate()
            PurchaseInvoiceBindingSource.EndEdit()
            Me.Purchase_InvoiceTableAdapter.Update(Me.MitaTixDataSet.Purchase_Invoice)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try

        ' The id is read after the header update, so the items get the value the header row holds
        ' once it has been saved.
        id = GetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "id")
        ' Every item row is stamped with the header id, which ties new rows and existing rows to
        ' this invoice before they are written.
        For i = 0 To GridView1.DataRowCount - 1
            GridView1.SetRowCellValue(i, colInvoiceCode, id)
        Next

        Try
            Me.Validate()
            PurchaseInvoiceItemListBindingSource.EndEdit()
            Me.Purchase_Invoice_Item_ListTableAdapter.Update(Me.MitaTixDataSet.Purchase_Invoice_Item_List)
            If noclose <> "noclose" Then
                Me.Close()
            End If
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
        ' Tag holds the supplier's Role for BarButtonItem3; an empty value disables the button.
        BarButtonItem3.Tag = LookUpColumn(sender, "Role")
        If BarButtonItem3.Tag <> "" Then
            BarButtonItem3.Enabled = True
        Else
            BarButtonItem3.Enabled = False
        End If
        BarButtonItem4.Tag = LookUpColumn(sender, "GST Tin")
        If BarButtonItem4.Tag <> "" Then
            BarButtonItem4.Enabled = True
        Else
            BarButtonItem4.Enabled = False
        End If
        ' A supplier in the company's own state shows SGST/CGST and hides IGST; any other state
        ' shows IGST only.
        If LookUpColumn(sender, "State") = _CompanyState Then
            colIGST.Visible = False
            colIGSTAmt_.Visible = False

            colSGST.Visible = True
            colSGSTAmt_.Visible = True
            colCGST.Visible = True
            colCGSTAmt_.Visible = True
            ' The alert is skipped when the lookup is cleared, so only an actual selection
            ' announces the switch.
            If TextEdit2.Text <> "" Then
                alert(Me, "IGST Hiden", "You're going to sale item to same country")
            End If
        Else
            colIGST.Visible = True
            colIGSTAmt_.Visible = True
            colSGST.Visible = False
            colSGSTAmt_.Visible = False
            colCGST.Visible = False
            colCGSTAmt_.Visible = False
            If TextEdit2.Text <> "" Then
                alert(Me, "IGST Visibled", "You're going to sale item to different country")
            End If
        End If
        ' The supplier's GST Tin and Role are written into the header row as well as into the
        ' button Tags.
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "GST Tin", LookUpColumn(sender, "GST Tin"))
        SetCurrentRowValueViaBinding(PurchaseInvoiceBindingSource, "Role", LookUpColumn(sender, "Role"))
        If TextEdit2.Text <> "" Then
            ' The ribbon caption shows the selected supplier's State, and is cleared when no
            ' supplier is chosen.
            RibbonControl1.ApplicationDocumentCaption = LookUpColumn(sender, "State")
        Else
            RibbonControl1.ApplicationDocumentCaption = ""
        End If
        ' A new invoice drops its item rows, so no row keeps tax values entered under the other set
        ' of columns. An invoice opened for edit or delete keeps them: its supplier cannot change
        ' (the binding puts it in as the form shows, after the rows are loaded). The button panel is
        ' enabled only while a supplier is selected.
        If globamode = Mode.NewRow Then
            GridView1.SelectAll()
            GridView1.DeleteSelectedRows()
        End If
        WindowsUIButtonPanel1.Enabled = TextEdit2.Text <> ""
    End Sub

End Class
