Imports MitaTix
Imports MitaTix.DatasetExtraTableAdapters
Imports MitaTix.MitaTixDataSetTableAdapters

''' <summary>
''' The program's TableAdapters and LINQ to SQL context against the SQL Server stand-in. Each test
''' works in its own company code, so the tests share one database without seeing each other's rows.
''' </summary>
<Collection("Database")>
Public Class DataLayerTests

    ''' <summary>
    ''' Builds an item row with only the company, invoice, item and total set and adds it to the
    ''' table, so it is Added and the next Update inserts it; the row is returned so the caller can
    ''' read its new id and change it later.
    ''' </summary>
    Private Shared Function SaleItem(ds As MitaTixDataSet, company As Integer, invoice As Integer, item As String, total As Double) As DataRow
        Dim r = ds.Sale_Invoice_Item_List.NewRow()
        r("Company Code") = company : r("Invoice Code") = invoice : r("Item") = item : r("Total Amt_") = total
        ds.Sale_Invoice_Item_List.Rows.Add(r)
        Return r
    End Function

    <Fact>
    Public Sub Sale_items_round_trip_and_a_stale_copy_is_refused()
        Dim ta As New Sale_Invoice_Item_ListTableAdapter, mine As New MitaTixDataSet, other As New MitaTixDataSet
        ' Company 31 has invoices 5 and 6 and company 32 also has an invoice 5, so Fill(31, 5)
        ' gets down to the single Pen row only by filtering on both.
        Dim pen = SaleItem(mine, 31, 5, "Pen", 118.5)
        SaleItem(mine, 31, 6, "Ink", 1)
        SaleItem(mine, 32, 5, "Cap", 1)
        Assert.Equal(3, ta.Update(mine.Sale_Invoice_Item_List))
        ' A positive id shows the insert writes the database's new key back into the row, which
        ' the comparison and the concurrency check below depend on.
        Assert.True(CInt(pen("id")) > 0)

        ' Only the items of that invoice in that company come back, the "Total Amt." column included.
        Assert.Equal(1, ta.Fill(other.Sale_Invoice_Item_List, 31, 5))
        Dim row = other.Sale_Invoice_Item_List.Rows(0)
        Assert.Equal({pen("id"), "Pen", 118.5}, {row("id"), row("Item"), row("Total Amt_")})

        row("Quantity") = 2.0
        Assert.Equal(1, ta.Update(other.Sale_Invoice_Item_List))
        ' The first copy still holds the row as it was before that change.
        pen("Quantity") = 3.0
        ' Mine's Pen row is now Modified with its originals from before other's save, so the
        ' adapter's update matches no stored row; ADO.NET reports that zero-row update as
        ' DBConcurrencyException.
        Assert.Throws(Of DBConcurrencyException)(Function() ta.Update(mine.Sale_Invoice_Item_List))

        ' The deleted row's originals are those accepted by other's last Update, so the delete
        ' finds its row and affects one.
        row.Delete()
        Assert.Equal(1, ta.Update(other.Sale_Invoice_Item_List))
        Assert.Equal(0, ta.Fill(other.Sale_Invoice_Item_List, 31, 5))
    End Sub

    <Fact>
    Public Sub A_saved_purchase_invoice_gets_its_database_id_for_its_items()
        Dim ds As New MitaTixDataSet
        Dim head = ds.Purchase_Invoice.NewRow()
        head("Company Code") = 41 : head("Invoice ID") = "P-1" : head("Grand Total") = 250.0
        ds.Purchase_Invoice.Rows.Add(head)
        Call New Purchase_InvoiceTableAdapter().Update(ds.Purchase_Invoice)
        Dim id As Integer = head("id")
        Assert.True(id > 0)

        ' As New_Purchase_Invoice.NewSaveAndSupplier.vb does: the items carry the header id, and the
        ' Integer id is the filter for the text column [Invoice Code].
        Dim item = ds.Purchase_Invoice_Item_List.NewRow()
        item("Company Code") = 41 : item("Invoice Code") = id : item("Quantity") = 4
        ds.Purchase_Invoice_Item_List.Rows.Add(item)
        Dim items As New Purchase_Invoice_Item_ListTableAdapter
        items.Update(ds.Purchase_Invoice_Item_List)

        Dim back As New MitaTixDataSet
        ' The same id under company 42 finds nothing, so the company takes part in the header
        ' lookup.
        Assert.Equal(1, New Purchase_InvoiceTableAdapter().FillBy(back.Purchase_Invoice, 41, id))
        Assert.Equal("P-1", back.Purchase_Invoice.Rows(0)("Invoice ID"))
        Assert.Equal(0, New Purchase_InvoiceTableAdapter().FillBy(back.Purchase_Invoice, 42, id))
        Assert.Equal(1, items.Fill(back.Purchase_Invoice_Item_List, 41, id))
        Assert.Equal(4, back.Purchase_Invoice_Item_List.Rows(0)("Quantity"))
    End Sub

    <Fact>
    Public Sub Brands_are_filled_by_product_type_and_categories_by_name_within_the_company()
        Dim ds As New MitaTixDataSet
        For Each t In {51, 51, 52}
            Dim b = ds.Brand.NewRow() : b("Company Code") = 5 : b("ProductType") = t : ds.Brand.Rows.Add(b)
        Next
        Dim brands As New BrandTableAdapter
        brands.Update(ds.Brand)
        ' Fill is given only the product type, so 51 yields two brands; the fresh dataset keeps
        ' rows already in ds out of the count.
        Assert.Equal(2, brands.Fill(New MitaTixDataSet().Brand, 51))

        Dim x As New DatasetExtra
        ' Travel appears twice in company 53 and once in 54, so the name filter within 53 gives 2
        ' and the company alone gives 3.
        For Each c In {({"Travel", 53}), ({"Travel", 53}), ({"Food", 53}), ({"Travel", 54})}
            Dim r = x.tblExpensesCategoryxoxo.NewRow() : r("CategoryName") = c(0) : r("Company Code") = c(1)
            x.tblExpensesCategoryxoxo.Rows.Add(r)
        Next
        Dim cats As New tblExpensesCategoryxoxoTableAdapter
        cats.Update(x.tblExpensesCategoryxoxo)
        Assert.Equal(2, cats.FillBy(New DatasetExtra().tblExpensesCategoryxoxo, "Travel", 53))
        Assert.Equal(3, cats.Fill(New DatasetExtra().tblExpensesCategoryxoxo, 53))
    End Sub

    <Fact>
    Public Sub A_bank_ledger_entry_inserted_with_linq_is_found_and_its_note_is_the_remark()
        Dim dc As New DataClasses1DataContext
        ' The note joins the Double to text, so 250.0 becomes "250 Rupees credit added", the
        ' remark looked for at the end.
        For Each amount In {100.0, 250.0}
            dc.Bank_Balance_Ledgers.InsertOnSubmit(New Bank_Balance_Ledger With {
                .Date = #2024-03-05#, .Type = "Payment", .note = amount & " Rupees credit added", .Company_Code = 61, .identy = 7,
                .Credit = amount, .Closing_Balance = amount})
        Next
        dc.SubmitChanges()

        ' The shape New_Receipt.vb uses to find the running balance: the newest entry of that bank.
        Dim latest = (From i In New DataClasses1DataContext().Bank_Balance_Ledgers
                      Where i.identy = Val("7") And i.Company_Code = 61
                      Order By i.id Descending Select i).FirstOrDefault
        ' Ordering by id descending picks the 250 entry, the later insert, as the newest.
        Assert.Equal(250.0, latest.Closing_Balance)
        Assert.Equal(#2024-03-05#, latest.Date.Value)

        Dim ledger As New MitaTixDataSet
        Call New Bank_Balance_LedgerTableAdapter().Fill(ledger.Bank_Balance_Ledger, 7)
        ' Fill takes only the bank identy, so other companies' bank 7 entries can load too;
        ' DataTable.Select keeps company 61 before the note is sought under the Remark column.
        Assert.Contains("250 Rupees credit added", ledger.Bank_Balance_Ledger.Select("[Company Code] = 61").Select(Function(r) CStr(r("Remark"))))
    End Sub
End Class
