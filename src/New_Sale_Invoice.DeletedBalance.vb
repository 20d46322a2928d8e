' Records a deleted sale invoice as a credit on the business balance ledger: it finds the newest
' ledger row for the identity and company, then appends a row whose closing balance carries that
' row forward plus the invoice total.
Partial Public Class New_Sale_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Class DeletedList
        Public Property ItemID As Integer
        Public Property ItemQuantity As Integer
    End Class

    Private Sub deletingbusinessbalance()
        Dim _DataContext As New DataClasses1DataContext

        ' Newest by highest id, not by date.
        Dim ab = (From i In _DataContext.Business_Balance_Ledgers Where i.Identy = Val(TextEdit2.EditValue) And i.Company_Code = _CompanyCode Order By i.id Descending).Select(Function(i) i).FirstOrDefault
        ' Without an earlier row there is no balance to carry forward, so nothing is written.
        If ab Is Nothing Then

        Else
            Dim b As New Business_Balance_Ledger
            With b
                .Date = DateEdit1.DateTime
                .Type = "Sale Invoice Deleted"
                .Note = GetTotal(colTotalAmt_).ToString & " Credit added via deleted invoice"
                .Credit = GetTotal(Me.colTotalAmt_)
                .Doc_No = TextEdit1.Text
                .Company_Code = _CompanyCode
                .Identy = Val(TextEdit2.EditValue)
                ' E.g. previous closing 500 plus invoice total 120 gives 620.
                .Closing_Balance = Convert.ToDouble(ab.Closing_Balance) + GetTotal(Me.colTotalAmt_)
            End With
            _DataContext.Business_Balance_Ledgers.InsertOnSubmit(b)
            _DataContext.SubmitChanges()
        End If
    End Sub
End Class
