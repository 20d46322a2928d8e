''' <summary>
''' The company's details (ribbon "Manage"), edited in place. Save writes the row and refreshes the
''' session values Select_Company read from it.
''' </summary>
Public Class ManageCompany
    Private Sub ManageCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dc As New DataClasses1DataContext
        ' Each Stbltates row adds its State as a choice, in query order, so a repeated state would
        ' be listed twice.
        For Each i In (From s In dc.Stbltates)
            StateComboBoxEdit.Properties.Items.Add(i.State)
        Next
        ' Only the session company's row is loaded, so the binding source's current row is that
        ' company.
        CompanyTableAdapter.FillBy(MitaTixDataSet.Company, _CompanyCode)
        StopAnimation()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Me.Validate()
            ' EndEdit commits pending editor values into the row before Update writes it to the
            ' database.
            CompanyBindingSource.EndEdit()
            CompanyTableAdapter.Update(MitaTixDataSet.Company)
            ' Session values are refreshed only after Update succeeds, so a failed save leaves
            ' them unchanged.
            _CompayName = GetCurrentRowValueViaBinding(CompanyBindingSource, "CompanyName")
            Startup.RibbonControl1.ApplicationDocumentCaption = _CompayName
            _CompanyAddress = GetCurrentRowValueViaBinding(CompanyBindingSource, "CompanyAddress")
            _CompanyGSTTin = GetCurrentRowValueViaBinding(CompanyBindingSource, "Company GST-Tin")
            _CompanyState = GetCurrentRowValueViaBinding(CompanyBindingSource, "CompanyState")
            ' CInt throws on a DBNull length, reaching the catch after the name, address, tax
            ' number and state above have already changed.
            _InvoiceLength = CInt(GetCurrentRowValueViaBinding(CompanyBindingSource, "Invoice Length"))
            _NewSalePrefix = CStr(GetCurrentRowValueViaBinding(CompanyBindingSource, "New Sale Prefix"))
            _NewReceiptPrefix = CStr(GetCurrentRowValueViaBinding(CompanyBindingSource, "New Receipt Prefix"))
            _NewExpensePrefix = CStr(GetCurrentRowValueViaBinding(CompanyBindingSource, "New Expense Prefix"))
            alert(FindForm, "Company Saved", "The company details have been saved.")
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
