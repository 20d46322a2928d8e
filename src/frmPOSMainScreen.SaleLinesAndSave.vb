Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Partial Public Class frmPOSMainScreen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Adds the focused tile's item to the sale: the pressed tile, or the one the barcode and name
    ''' searches filter the tiles down to before calling this with Nothing. An item already on the
    ''' sale gets one more; a new line takes the item's details, its rate from the Selling Price and
    ''' its discount. An item that asks for weight is sold by the weight in grams, asked each time.
    ''' </summary>
    Private Sub TileView1_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles TileView1.ItemPress
        Dim item As DataRow = MitaTixDataSet.Item.FindByid(Val(GetRowValue(TileView1, colid1)))
        If item Is Nothing Then Exit Sub
        Dim weighed As Boolean = item("AskWeight").Equals(True)
        Dim qty As Double = 1
        If weighed Then
            qty = WeightInGrams()
            ' A weight left at 0 (or the dialog closed with Escape) adds nothing.
            If qty <= 0 Then Exit Sub
        End If

        Dim line As Integer = GridControl.InvalidRowHandle
        For r = 0 To GridView5.DataRowCount - 1
            If GridView5.GetRowCellValue(r, colItem).ToString = item("id").ToString Then line = r
        Next
        If line <> GridControl.InvalidRowHandle Then
            GridView5.FocusedRowHandle = line
            qty += Num(GridView5.GetRowCellValue(line, colQuantity))
        Else
            GridView5.AddNewRow()
            line = GridView5.FocusedRowHandle
            GridView5.SetRowCellValue(line, colItem, item("id"))
            GridView5.SetRowCellValue(line, colDescription, item("Description"))
            GridView5.SetRowCellValue(line, colType, item("Type"))
            GridView5.SetRowCellValue(line, GridColumn1, item("HSN/SAC"))
            GridView5.SetRowCellValue(line, colmesure, item("Measure"))
            GridView5.SetRowCellValue(line, colweightfrommachine, weighed)
            Dim rate As Double = Num(item("Selling Price"))
            ' A price with the tax in it is divided back by the IGST rate, as the invoices do: 118
            ' at IGST 18 gives the rate 100.
            If item("Sell Include Tax").Equals(True) Then rate = rate / (1 + Num(item("IGST")) / 100)
            GridView5.SetRowCellValue(line, GridColumn2, rate)
            GridView5.SetRowCellValue(line, GridColumn3, item("Discount"))
        End If
        GridView5.SetRowCellValue(line, colQuantity, qty)
        ' The Qty column shows a weight in kilograms (1250 g as "1.250 kg"), else the count and
        ' its unit.
        Dim unit As String = GridView5.GetRowCellValue(line, colmesure).ToString
        GridView5.SetRowCellValue(line, colposweight, IIf(weighed, (qty / 1000).ToString("0.000"), qty.ToString) & IIf(unit = "" Or unit = "0", "", " " & unit))
        RateLine(line)
        GridView5.UpdateCurrentRow()
        rr()
        TextEdit2.Focus()
    End Sub

    ''' <summary>
    ''' The weight in grams from the scale on COM3, or as typed in frmCustomWeightAsk when the scale
    ''' gives none.
    ''' </summary>
    Function WeightInGrams() As Double
        Try
            Return serialtohere()
        Catch ex As Exception
            Dim usercontrol = New frmCustomWeightAsk()
            Dim flyoutDialog = New FlyoutDialog(FindForm(), usercontrol)
            flyoutDialog.Properties.Style = FlyoutStyle.MessageBox
            flyoutDialog.ShowDialog()
            ' 2 kg and 350 g give 2350.
            Return 1000 * Val(usercontrol.ComboBoxEdit1.Text) + Val(usercontrol.ComboBoxEdit2.Text)
        End Try
    End Function

    ''' <summary>
    ''' A cell or field as a number: empty (DBNull or Nothing) counts as 0.
    ''' </summary>
    Function Num(value As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return Val(value)
    End Function

    ''' <summary>
    ''' A field of the chosen customer (the Business row LookUpEdit1 shows), or "" when no customer is
    ''' chosen or the field is empty.
    ''' </summary>
    Function CustomerValue(field As String) As String
        Dim row = TryCast(LookUpEdit1.Properties.GetDataSourceRowByKeyValue(LookUpEdit1.EditValue), DataRowView)
        If row Is Nothing OrElse IsDBNull(row(field)) Then Return ""
        Return row(field).ToString
    End Function

    ''' <summary>
    ''' Gives the line its item's GST rates: CGST and SGST for a customer in the company's state,
    ''' IGST for any other (the rates of the other kind are 0), and CESS in both; then recalculates
    ''' the line.
    ''' </summary>
    Sub RateLine(line As Integer)
        Dim item As DataRow = MitaTixDataSet.Item.FindByid(Val(GridView5.GetRowCellValue(line, colItem)))
        If item Is Nothing Then Exit Sub
        Dim sameState As Boolean = CustomerValue("State") = _CompanyState
        GridView5.SetRowCellValue(line, colIGST, IIf(sameState, 0, Num(item("IGST"))))
        GridView5.SetRowCellValue(line, colCGST, IIf(sameState, Num(item("CGST")), 0))
        GridView5.SetRowCellValue(line, colSGST, IIf(sameState, Num(item("SGST")), 0))
        GridView5.SetRowCellValue(line, colCESS, Num(item("CESS")))
        CalculateLine(line)
    End Sub

    ''' <summary>
    ''' Works out the line's amounts from its rate, quantity, discount per unit and GST rates.
    ''' Example: rate 100, quantity 2, discount 5 gives total discount 10 and taxable value 190; at
    ''' IGST 18 that is 34.2 tax and a total of 224.2.
    ''' </summary>
    Sub CalculateLine(line As Integer)
        If GridView5.GetDataRow(line) Is Nothing Then Exit Sub
        Dim qty As Double = Num(GridView5.GetRowCellValue(line, colQuantity))
        Dim amount As Double = Num(GridView5.GetRowCellValue(line, GridColumn2)) * qty
        Dim discount As Double = Num(GridView5.GetRowCellValue(line, GridColumn3)) * qty
        Dim taxable As Double = amount - discount
        ' The amount before discount and GST is what the line discount dialog starts from.
        GridView5.SetRowCellValue(line, colwithoutGSTTotal, amount)
        GridView5.SetRowCellValue(line, colTotalDiscount, discount)
        GridView5.SetRowCellValue(line, colTaxableValues, taxable)
        GridView5.SetRowCellValue(line, colCompanyCode, _CompanyCode)
        Dim cgst As Double = taxable * Num(GridView5.GetRowCellValue(line, colCGST)) / 100
        Dim sgst As Double = taxable * Num(GridView5.GetRowCellValue(line, colSGST)) / 100
        Dim igst As Double = taxable * Num(GridView5.GetRowCellValue(line, colIGST)) / 100
        Dim cess As Double = taxable * Num(GridView5.GetRowCellValue(line, colCESS)) / 100
        GridView5.SetRowCellValue(line, colCGSTAmt_, cgst)
        GridView5.SetRowCellValue(line, colSGSTAmt_, sgst)
        GridView5.SetRowCellValue(line, colIGSTAmt_, igst)
        GridView5.SetRowCellValue(line, colCESSAmt_, cess)
        GridView5.SetRowCellValue(line, colTotalAmt_, taxable + cgst + sgst + igst + cess)
    End Sub

    ''' <summary>
    ''' Refreshes the totals beside the sale: Saving (the lines' discounts), Tax and Total. The Total
    ''' label's TextChanged (gettingoverallvalues) takes the overall discount off for the Grand Total.
    ''' </summary>
    Sub rr()
        LabelControl6.Text = GetTotal(colTotalDiscount).ToString
        LabelControl1.Text = (GetTotal(colIGSTAmt_) + GetTotal(colCGSTAmt_) + GetTotal(colSGSTAmt_) + GetTotal(colCESSAmt_)).ToString
        LabelControl8.Text = GetTotal(colTotalAmt_).ToString
    End Sub

    ''' <summary>
    ''' Posts each line's quantity out of stock in tblinventoryledger (Sold, Available lowered from
    ''' the item's newest row by id). An item with no ledger row yet gets none. Each row is submitted
    ''' at once, so a later row of the same item builds on it.
    ''' </summary>
    Public Sub saveinventory()
        Dim db As New NewsDBMLDataContext
        For r = 0 To GridView5.DataRowCount - 1
            Dim Item As Integer = Val(GridView5.GetRowCellValue(r, colItem))
            Dim qty As Integer = GridView5.GetRowCellValue(r, colQuantity)
            Dim last = (From i In db.tblinventoryledgers Where i.Item = Item Order By i.id Descending Select i).FirstOrDefault
            If last IsNot Nothing Then
                Dim q As New tblinventoryledger
                With q
                    .Sold = qty
                    ' Example: last Available 10, sold 4 gives Available 6.
                    .Available = Convert.ToInt32(last.Available) - qty
                    .Date = Now
                    .Note = "<color=gray>" & qty.ToString & " Item Sold"
                    .Type = "Sale"
                    .Doc_No = GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "[Invoice ID]")
                    .Item = Item
                End With
                db.tblinventoryledgers.InsertOnSubmit(q)
                db.SubmitChanges()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves the company row (its "New Sale Last", advanced by GETCODE), the invoice with the sale's
    ''' totals, then the lines stamped with the invoice's id. The screen stays open: TAKE ORDER goes
    ''' on to a new invoice.
    ''' </summary>
    Sub save()
        For i = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(i, colLastQuantity, GridView5.GetRowCellValue(i, colQuantity))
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
        Dim invoiceDate As Date = GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Invoice Date")
        Dim Months As String() = New String() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Month", Months(invoiceDate.Month - 1))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Year", invoiceDate.Year)
        Try
            Me.Validate()
            CompanyBindingSource.EndEdit()
            Me.CompanyTableAdapter.Update(Me.MitaTixDataSet.Company)
            SaleInvoiceBindingSource.EndEdit()
            Me.Sale_InvoiceTableAdapter.Update(Me.MitaTixDataSet.Sale_Invoice)
            ' The id is read after the invoice update, which gives the new invoice its database id.
            Dim id = GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "id")
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, colInvoiceCode, id)
            Next
            SaleInvoiceItemListBindingSource.EndEdit()
            Me.Sale_Invoice_Item_ListTableAdapter.Update(Me.MitaTixDataSet.Sale_Invoice_Item_List)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub frmPOSMainScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The amount columns are summed: GetTotal, rr and save read these totals.
        For Each c As GridColumn In {colTotalDiscount, colTaxableValues, colCGSTAmt_, colSGSTAmt_, colIGSTAmt_, colCESSAmt_, colTotalAmt_}
            c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Next
        ' The print choice RadioGroup1 saved ("0", "1" or "2"); nothing before the first choice.
        Dim printChoice As String = getreg(_ProductName, "regposwiprint")
        If printChoice <> "" Then RadioGroup1.SelectedIndex = Val(printChoice)
        ' The barcode box has the focus when the screen shows.
        Me.ActiveControl = TextEdit2
        ' Its Tick opens the first invoice and stops the timer.
        Timer1.Start()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' A counter customer is an Individual (B2C).
        Dim customer As New New_Business(Mode.NewRow, 1)
        Child(customer, False)
        Me.BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
        ' A saved customer has its database id; one not saved keeps the negative id of a new row.
        Dim id = GetCurrentRowValueViaBinding(customer.BusinessBindingSource, "id")
        If Val(id) > 0 Then LookUpEdit1.EditValue = id
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Role", CustomerValue("Role"))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "GST Tin", CustomerValue("GST Tin"))
        ' The lines already on the sale take the GST of the customer's state.
        For r = 0 To GridView5.DataRowCount - 1
            RateLine(r)
        Next
        GridView5.UpdateCurrentRow()
        rr()
    End Sub

    Private Sub GridView5_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles GridView5.FocusedColumnChanged
        ' Leaving a cell (a rate typed in, or the quantity and discount dialogs' focus moves)
        ' recalculates the line.
        CalculateLine(GridView5.FocusedRowHandle)
        rr()
    End Sub

    Private Sub GridView5_RowCountChanged(sender As Object, e As EventArgs) Handles GridView5.RowCountChanged
        rr()
    End Sub
End Class
