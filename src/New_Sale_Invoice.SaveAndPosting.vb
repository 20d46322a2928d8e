Partial Public Class New_Sale_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Moving focus off the first column and back fires FocusedColumnChanged, which
        ' recalculates and commits the line being edited before validation and save.
        GridView1.FocusedColumn = GridView1.VisibleColumns(1)
        GridView1.FocusedColumn = GridView1.VisibleColumns(0)
        If GridView1.DataRowCount = 0 Then Exit Sub
        If DxValidationProvider1.Validate Then
            WaitStart()
            ' Stock and the customer's ledger are posted before the invoice itself is saved.
            If globamode = Mode.EditRow Then
                Saveinventoryfor_edit_time()
            Else
                saveinventory()
            End If
            Linq_Management_ForNew()
            save()
            WaitStop()
        End If
    End Sub

    ''' <summary>
    ''' Posts one tblinventoryledger row for the item: Available moves by change from the item's
    ''' newest row (by id), and a fall is recorded as Sold. An item with no ledger row yet gets
    ''' none. Each row is submitted at once, so a second line of the same item builds on it.
    ''' </summary>
    Private Sub PostStock(db As NewsDBMLDataContext, item As Integer, change As Integer, type As String, note As String)
        Dim last = (From i In db.tblinventoryledgers Where i.Item = item Order By i.id Descending Select i).FirstOrDefault
        If last Is Nothing Then Return
        Dim row As New tblinventoryledger
        With row
            .Date = Now
            .Doc_No = TextEdit1.Text
            .Item = item
            .Type = type
            .Note = note
            ' Example: 10 available, 4 sold gives 6.
            .Available = Convert.ToInt32(last.Available) + change
            If change < 0 Then .Sold = -change
        End With
        db.tblinventoryledgers.InsertOnSubmit(row)
        db.SubmitChanges()
    End Sub

    Public Sub saveinventory()
        Dim db As New NewsDBMLDataContext
        For r = 0 To GridView1.DataRowCount - 1
            Dim qty As Integer = GridView1.GetRowCellValue(r, colQuantity)
            PostStock(db, GridView1.GetRowCellValue(r, colItem), -qty, "Sale", "<color=gray>" & qty.ToString & " Item Sold")
        Next
    End Sub

    ''' <summary>
    ''' An edit posts only the differences: the removed saved lines come back to stock, a line
    ''' added in this edit (no Last Quantity) is sold in full, and a changed quantity moves stock
    ''' by the difference from Last Quantity, the quantity at the last save.
    ''' </summary>
    Public Sub Saveinventoryfor_edit_time()
        Dim db As New NewsDBMLDataContext
        For Each line In iDeletedDictionary
            PostStock(db, line.ItemID, line.ItemQuantity, "Sale Item Return", "<color=green>" & line.ItemQuantity.ToString & " Item returned")
        Next
        For r = 0 To GridView1.DataRowCount - 1
            Dim item As Integer = GridView1.GetRowCellValue(r, colItem)
            Dim qty As Integer = GridView1.GetRowCellValue(r, colQuantity)
            Dim saved = GridView1.GetRowCellValue(r, colLastQuantity)
            If IsDBNull(saved) Then
                PostStock(db, item, -qty, "Sale Item Again", "<color=gray>" & qty.ToString & " Item sold from Edit Invoice")
            ElseIf qty < saved Then
                ' Example: Last Quantity 10, Quantity 7 returns 3 to stock.
                PostStock(db, item, saved - qty, "Sale Item Returned", "<color=green>" & (saved - qty).ToString & " Sold Item Returned")
            ElseIf qty > saved Then
                PostStock(db, item, saved - qty, "Sale Item", "<color=gray>" & (qty - saved).ToString & " Item Sold")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Posts the sale to the customer's Business_Balance_Ledger as a debit that lowers the
    ''' closing balance. An edit posts only the difference from OldValue, the total as loaded: a
    ''' lower total is a credit. An unchanged total, or a customer with no ledger row yet, posts
    ''' nothing.
    ''' </summary>
    Public Sub Linq_Management_ForNew()
        Dim dc As New DataClasses1DataContext
        Dim difference As Double = GetTotal(colTotalAmt_) - OldValue
        If difference = 0 Then Return
        Dim last = (From i In dc.Business_Balance_Ledgers Where i.Identy = Val(TextEdit2.EditValue) And i.Company_Code = _CompanyCode Order By i.id Descending Select i).FirstOrDefault
        If last Is Nothing Then Return
        Dim entry As New Business_Balance_Ledger
        With entry
            .Date = DateEdit1.DateTime
            .Type = "Sale Item"
            .Doc_No = TextEdit1.Text
            .Company_Code = _CompanyCode
            .Identy = Val(TextEdit2.EditValue)
            If difference > 0 Then
                .Debit = difference
                .Note = difference.ToString & " Ruppes debit added"
            Else
                .Credit = -difference
                .Note = (-difference).ToString & " Ruppes cleared from sale"
            End If
            ' Example: closing 500, sale of 120 gives 380.
            .Closing_Balance = Convert.ToDouble(last.Closing_Balance) - difference
        End With
        dc.Business_Balance_Ledgers.InsertOnSubmit(entry)
        dc.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Saves the company row (its "New Sale Last", advanced by GETCODE), the invoice header with
    ''' the grid totals, then the lines stamped with the header's id, and closes.
    ''' </summary>
    Sub save()
        ' Each line keeps the quantity of this save, which the next edit compares with.
        For i = 0 To GridView1.DataRowCount - 1
            GridView1.SetRowCellValue(i, colLastQuantity, GridView1.GetRowCellValue(i, colQuantity))
        Next
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Company Code", _CompanyCode)
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total Invoice", GetTotal(colTotalAmt_))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total Discount", GetTotal(colTotalDiscount))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total Taxable", GetTotal(colTaxableValues))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total Tax", GetTotal(colIGSTAmt_) + GetTotal(colSGSTAmt_) + GetTotal(colCGSTAmt_) + GetTotal(colCESSAmt_))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total IGST", GetTotal(colIGSTAmt_))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total SGST", GetTotal(colSGSTAmt_))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total CGST", GetTotal(colCGSTAmt_))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Total CESS", GetTotal(colCESSAmt_))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Grand Total", GetTotal(colTotalAmt_))
        Dim Months As String() = New String() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Month", Months(DateEdit1.DateTime.Month - 1))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Year", DateEdit1.DateTime.Year)
        Try
            Me.Validate()
            CompanyBindingSource.EndEdit()
            Me.CompanyTableAdapter.Update(Me.MitaTixDataSet.Company)
            SaleInvoiceBindingSource.EndEdit()
            Me.Sale_InvoiceTableAdapter.Update(Me.MitaTixDataSet.Sale_Invoice)
            ' The id is read after the header update, which gives a new header its database id.
            Dim id = GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "id")
            For i = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(i, colInvoiceCode, id)
            Next
            SaleInvoiceItemListBindingSource.EndEdit()
            Me.Sale_Invoice_Item_ListTableAdapter.Update(Me.MitaTixDataSet.Sale_Invoice_Item_List)
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub New_Sale_Invoice_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextEdit2.Focus()
        DxValidationProvider1.Validate()
        ' The total as loaded, before any change: an edit posts only the difference.
        OldValue = GetTotal(colTotalAmt_)
        If globamode = Mode.DeleteRow Then
            If Question("Are you sure want to delete invoice?") = True Then
                Msg("W:Keep in mind that associated ledger in business balance and inventory will be post back directly.")
                deletingoperatin()
            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns every line's quantity to stock, credits the invoice total back to the customer
    ''' (deletingbusinessbalance) and removes the lines and the invoice. The ledger rows are
    ''' posted first, while the grid still holds the lines and their total.
    ''' </summary>
    Public Sub deletingoperatin()
        WaitStart()
        Dim db As New NewsDBMLDataContext
        For r = 0 To GridView1.DataRowCount - 1
            Dim qty As Integer = GridView1.GetRowCellValue(r, colQuantity)
            PostStock(db, GridView1.GetRowCellValue(r, colItem), qty, "Sale Item Return", "<color=green>" & qty.ToString & " Return (Delete Sale Invoice)")
        Next
        deletingbusinessbalance()
        For Each line As DataRow In Me.MitaTixDataSet.Sale_Invoice_Item_List.Select()
            line.Delete()
        Next
        SaleInvoiceBindingSource.RemoveCurrent()
        Try
            Me.Sale_Invoice_Item_ListTableAdapter.Update(Me.MitaTixDataSet.Sale_Invoice_Item_List)
            Me.Sale_InvoiceTableAdapter.Update(Me.MitaTixDataSet.Sale_Invoice)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
        WaitStop()
        Me.Close()
    End Sub
End Class
